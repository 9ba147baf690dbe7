Imports System.IO
Imports System.Threading
Imports System.Web
Imports AppSettings
Imports BlogToolUi
Imports BlogPublisher
Imports BlogHistory
Imports DataAccess

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The four tab pages are what the tray-menu handlers select after bringing the window back
    ''' through 显示窗口.
    ''' </summary>
    Friend WithEvents TabPage1程序设置 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2帐号注册 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage1博文发布 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage1历史记录 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Label5发布博文_分页_标签 As System.Windows.Forms.Label
    ''' <summary>
    ''' When the form closes, the items in this list are written to 已发布未访问网址.txt, one line per item.
    ''' </summary>
    Friend WithEvents ListBox2空闲时漫游博客地址 As System.Windows.Forms.ListBox

    ''' <summary>
    ''' ShowDialog blocks until the keyword dialog closes, so LoadKeywords runs afterwards and picks
    ''' up whatever the dialog left behind.
    ''' </summary>
    Private Sub OnSearchKeywordsClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 从搜索引擎抓取关键字ToolStripMenuItem.Click

        Try

            Dim f As New 从搜索引擎抓取关键字
            f.ShowDialog()
            SettingsLoader.LoadKeywords()


        Catch ex As Exception

            ' Every handler with a message box in its Catch reports the message and stack trace
            ' through AppHelpers.msgbox, so no exception escapes to the message loop.
            AppHelpers.msgbox(ex.Message & vbCrLf & ex.StackTrace)
        End Try


    End Sub

    ''' <summary>
    ''' This opens the 添加产品 dialog in edit mode. 修改 and 产品id are both assigned before ShowDialog, so
    ''' they are already set when the dialog opens.
    ''' </summary>
    Private Sub OnEditProductClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改选中产品ToolStripMenuItem.Click


        Try
            Dim f As New 添加产品
            f.修改 = True
            ' If the grid has no rows, CurrentRow is Nothing. Reading Cells on it then throws, and
            ' the Catch below shows the error.
            f.产品id = DataGridView1程序设置_产品管理.CurrentRow.Cells("id").Value.ToString
            f.ShowDialog()

            ' The product list is reloaded after the dialog closes, whichever way the dialog was
            ' closed.
            SettingsLoader.LoadProducts()
        Catch ex As Exception

            AppHelpers.msgbox(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    Private Sub OnDeleteProductClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除选中产品ToolStripMenuItem.Click


        Try


            ' Deletion needs a Yes answer and a non-empty big_linkurl. Because VB's And does not
            ' short-circuit, the cell is read even when the answer is No.
            If MsgBox("确定删除选中产品?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "删除产品") = MsgBoxResult.Yes And DataGridView1程序设置_产品管理.CurrentRow.Cells("big_linkurl").Value.ToString <> "" Then
                ' The database row is removed first, then the local file. Path.GetFileName keeps
                ' only the last segment of c_linkurl, so a value ending in /abc.jpg deletes
                ' StartupPath\goodsimg\abc.jpg. File.Delete does not throw when that file is absent.
                DatabaseHelper.ExecuteSettingsSql("delete from 产品列表 where id=" & DataGridView1程序设置_产品管理.CurrentRow.Cells("id").Value.ToString)
                File.Delete(Application.StartupPath & "\goodsimg\" & Path.GetFileName(DataGridView1程序设置_产品管理.CurrentRow.Cells("c_linkurl").Value.ToString))


                SettingsLoader.LoadProducts()
            End If


        Catch ex As Exception

            AppHelpers.msgbox(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' This removes the directory at path and everything beneath it, and does nothing if the
    ''' directory does not exist. The subdirectories are deleted recursively one by one, then the
    ''' root itself is deleted recursively, which takes its remaining files with it.
    ''' </summary>
    Public Sub DeleteDirectory(ByVal path As String)
        Dim di As New DirectoryInfo(path)

        If di.Exists Then
            Dim diArr As DirectoryInfo() = di.GetDirectories()


            Dim dra As DirectoryInfo

            For Each dra In diArr
                dra.Delete(True)
            Next

            di.Delete(True)
        End If
    End Sub

    ''' <summary>
    ''' This empties 产品列表 completely, then wipes the goodsimg folder and creates it again empty.
    ''' </summary>
    Private Sub OnClearAllProductsClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 全部清空产品ToolStripMenuItem.Click


        Try


            If MsgBox("确定删除所有产品?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "确定删除所有产品?") = MsgBoxResult.Yes Then


                DatabaseHelper.ExecuteSettingsSql("delete from 产品列表")


                DeleteDirectory(Application.StartupPath & "\goodsimg")
                ' DeleteDirectory removes the folder itself, so it is recreated here so that
                ' goodsimg exists again after the wipe.
                My.Computer.FileSystem.CreateDirectory(Application.StartupPath & "\goodsimg")


                SettingsLoader.LoadProducts()
            End If


        Catch ex As Exception

            AppHelpers.msgbox(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub
    ''' <summary>
    ''' This opens 添加产品 with no flags set, as opposed to the edit handler above, and reloads the
    ''' products once the dialog closes.
    ''' </summary>
    Private Sub Button2程序设置_添加产品_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2程序设置_添加产品.Click

        Try


            Dim f As New 添加产品

            f.ShowDialog()
            SettingsLoader.LoadProducts()
        Catch ex As Exception

            AppHelpers.msgbox(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' This opens the 从淘宝导入 dialog modally and refreshes the product grid from storage when it
    ''' closes.
    ''' </summary>
    Private Sub Button2_程序设置_从淘宝导入_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2_程序设置_从淘宝导入.Click


        Try


            Dim f As New 从淘宝导入

            f.ShowDialog()
            SettingsLoader.LoadProducts()
        Catch ex As Exception

            AppHelpers.msgbox(ex.Message & vbCrLf & ex.StackTrace)
        End Try


    End Sub
    Private Sub OnFormClosingSaveBlogList(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The file is written only when the list has items. With an empty list, the previous
            ' file is left as it was.
            If ListBox2空闲时漫游博客地址.Items.Count > 0 Then


                ' Append is False, so each save replaces the file's contents. A StreamWriter
                ' created without an encoding writes UTF-8.
                Dim sw As New StreamWriter(Application.StartupPath & "\已发布未访问网址.txt", False)
                For Each s As String In ListBox2空闲时漫游博客地址.Items
                    sw.WriteLine(s)
                Next

                ' The writer is closed, which flushes it, before Kill. Anything not flushed by
                ' then would be lost.
                sw.Close()
            End If


            ' Kill ends the process at once, so no later closing logic or other FormClosing
            ' handler gets to run.
            Process.GetCurrentProcess.Kill()


        Catch ex As Exception

            AppHelpers.msgbox(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub


    Private Sub OnShutdownTimerTick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1定时关机.Tick


        Try

        Catch ex As Exception

        End Try

    End Sub

    Private Sub OnExitClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 直接退出程序ToolStripMenuItem.Click


        Try


            ' Kill ends the process right away, as on the closing path.
            Process.GetCurrentProcess.Kill()
            Me.Close()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' This brings the window back from the tray. Show reverses the Hide done on minimize. Setting
    ''' WindowState to Normal raises Resize, which hides the paging label.
    ''' </summary>
    Public Sub 显示窗口()


        Me.Show()
        Me.WindowState = FormWindowState.Normal


    End Sub
    Private Sub OnShowWindowClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 显示窗口ToolStripMenuItem.Click

        Try


            显示窗口()

        Catch ex As Exception

        End Try

    End Sub

    Private Sub OnResizeMinimizeToTray(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' Minimizing hides the form entirely and leaves only the tray icon to bring it back.
        If Me.WindowState = FormWindowState.Minimized Then

            Me.Hide()
            NotifyIcon1.Visible = True

            NotifyIcon1.BalloonTipTitle = "提示"


            NotifyIcon1.BalloonTipText = "程序已经最小化到右下角托盘、单击（左键）显示窗口、关闭程序请单击鼠标右键"

            NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info

            ' The balloon is requested for 1000 ms. The Sleep that follows holds the UI thread for
            ' 2000 ms.
            NotifyIcon1.ShowBalloonTip(1000)

            Thread.Sleep(2000)
            ' After the pause the icon is switched off and back on, which leaves it visible.
            NotifyIcon1.Visible = False
            NotifyIcon1.Visible = True

        End If

        ' The paging label is shown only when the window is maximized. The Normal and Minimized
        ' states both hide it.
        If Me.WindowState = FormWindowState.Maximized Then

            Label5发布博文_分页_标签.Visible = True
        Else
            Label5发布博文_分页_标签.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' This handler and the three that follow share one pattern: restore the window first, then
    ''' switch TabControl1 to the matching page.
    ''' </summary>
    Private Sub OnRegisterTabClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 帐号注册ToolStripMenuItem.Click

        Try


            显示窗口()
            Me.TabControl1.SelectedTab = Me.TabPage2帐号注册
        Catch ex As Exception

        End Try

    End Sub

    Private Sub OnPublishTabClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 博文发布ToolStripMenuItem.Click

        Try


            显示窗口()
            Me.TabControl1.SelectedTab = Me.TabPage1博文发布
        Catch ex As Exception

        End Try

    End Sub

    Private Sub OnHistoryTabClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 历史记录ToolStripMenuItem.Click

        Try


            显示窗口()
            Me.TabControl1.SelectedTab = Me.TabPage1历史记录
        Catch ex As Exception

        End Try

    End Sub

    Private Sub 程序设置ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 程序设置ToolStripMenuItem.Click

        Try

            显示窗口()
            Me.TabControl1.SelectedTab = Me.TabPage1程序设置
        Catch ex As Exception

        End Try


    End Sub

    Private Sub OnTrayIconMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseClick

        Try


            ' A left click restores the window maximized, not Normal as 显示窗口 does. The resulting
            ' Resize therefore shows the paging label.
            If e.Button = MouseButtons.Left Then
                Me.Show()

                Me.WindowState = FormWindowState.Maximized


                Me.ShowInTaskbar = True
                Me.Activate()
            ElseIf e.Button = MouseButtons.Right Then


            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OnSearchBaiduByTitleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 查看百度收录ToolStripMenuItem1.Click

        Try


            ' An empty title skips the search.
            If DataGridView1历史记录_博文列表.CurrentRow.Cells("标题").Value.ToString <> "" Then

                Dim prc As New Process


                ' The browser executable comes from AppHelpers.浏览器位置bind, and the search address
                ' is passed to it as the only argument.
                prc.StartInfo.FileName = AppHelpers.浏览器位置bind()

                ' The trimmed title is URL-encoded as GB2312 to match ie=gb2312 in the query. For
                ' example, the title "a b" is sent as a+b.
                Dim encStr As String = HttpUtility.UrlEncode(DataGridView1历史记录_博文列表.CurrentRow.Cells("标题").Value.ToString.Trim, System.Text.Encoding.GetEncoding("gb2312"))
                Dim searchUrl As String = "http://www.baidu.com/s?ie=gb2312&oe=gb2312&tn=baiduhome_pg&wd=" & encStr

                prc.StartInfo.Arguments = searchUrl
                prc.Start()

            End If


        Catch ex As Exception
            AppHelpers.msgbox(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub OnSearchBaiduByAddressClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 网址查看百度收录ToolStripMenuItem.Click
        Try


            If DataGridView1历史记录_博文列表.CurrentRow.Cells("网址").Value.ToString <> "" Then

                Dim prc As New Process


                prc.StartInfo.FileName = AppHelpers.浏览器位置bind()

                Dim encStr As String = DataGridView1历史记录_博文列表.CurrentRow.Cells("网址").Value.ToString.Replace("http://", "").Replace("/", "%2F")

                Dim searchUrl As String = "http://www.baidu.com/s?ie=gb2312&oe=gb2312&wd=" & encStr

                prc.StartInfo.Arguments = searchUrl
                prc.Start()

            End If


        Catch ex As Exception

            AppHelpers.msgbox(ex.Message & vbCrLf & ex.StackTrace)
        End Try
    End Sub

    Private Sub OnDeleteBlogRecordClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除选中ToolStripMenuItem.Click

        Try


            If DataGridView1历史记录_博文列表.CurrentRow.Cells("网址").Value.ToString <> "" Then

                ' The history record is deleted through ExecuteSql, not ExecuteSettingsSql as the
                ' products are. The grid row is then removed and the page is read again below;
                ' the tree is not refreshed here.
                DatabaseHelper.ExecuteSql("delete from DW_历史记录 where id=" & DataGridView1历史记录_博文列表.CurrentRow.Cells("id").Value.ToString)

                DataGridView1历史记录_博文列表.Rows.RemoveAt(DataGridView1历史记录_博文列表.CurrentCell.RowIndex)
                ' Under Mono the bound grid takes the wrong row off the screen, so the page is read again.
                HistoryPagingHelper.LoadHistoryPage(AppHelpers.SelectedGroupId, AppHelpers.PostPage)

            Else
                MsgBox("无数据")
            End If


        Catch ex As Exception

            AppHelpers.msgbox(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    Private Sub 删除本页ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除本页ToolStripMenuItem.Click

        Try


            If DataGridView1历史记录_博文列表.CurrentRow.Cells("标题").Value.ToString <> "" Then


                ' Every record with a title on the current page is deleted by its own id, so records
                ' of other pages or groups that share a title stay.
                For i As Integer = 0 To DataGridView1历史记录_博文列表.RowCount - 1
                    If DataGridView1历史记录_博文列表.Rows(i).Cells("标题").Value.ToString <> "" Then


                        DatabaseHelper.ExecuteSql("delete from DW_历史记录 where id=@id", "@id", DataGridView1历史记录_博文列表.Rows(i).Cells("id").Value)
                    End If

                Next

                ' After the delete, the total is recounted, the group tree is rebuilt, and page 1
                ' of the selected group is loaded. This is needed because the rows of the current
                ' page no longer exist.
                AppHelpers.TotalPostCount = DatabaseHelper.ExecuteScalar("select count(id) from DW_历史记录")
                BlogHelper.FillTree(TreeView1历史记录_分组)
                HistoryPagingHelper.LoadHistoryPage(AppHelpers.SelectedGroupId, 1)

            Else

                MsgBox("无数据")
            End If

        Catch ex As Exception

            AppHelpers.msgbox(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

    Private Sub OnOpenInBrowserClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 在IEToolStripMenuItem.Click


        Try


            ' Cell 4 is checked for content, but cell 5 is the value handed to the browser.
            If DataGridView1历史记录_博文列表.CurrentRow.Cells(4).Value.ToString <> "" Then

                Dim prc As New Process

                prc.StartInfo.FileName = AppHelpers.浏览器位置bind()
                prc.StartInfo.Arguments = DataGridView1历史记录_博文列表.CurrentRow.Cells(5).Value.ToString
                prc.Start()
            Else
                MsgBox("无数据")
            End If
        Catch ex As Exception


            AppHelpers.msgbox(ex.Message & vbCrLf & ex.StackTrace)
        End Try


    End Sub

    Private Sub OnOpenInProgramClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 在程序打开ToolStripMenuItem.Click

        Try


            If DataGridView1历史记录_博文列表.CurrentRow.Cells(4).Value.ToString <> "" Then

                Dim frm As New 浏览器
                ' TextBox1 and Navigate are both set before ShowDialog, so the page starts loading
                ' before the modal window appears. As in the external-browser handler, cell 4 is
                ' the check and cell 5 is the address.
                frm.TextBox1.Text = DataGridView1历史记录_博文列表.CurrentRow.Cells(5).Value.ToString
                frm.WebBrowser1.Navigate(DataGridView1历史记录_博文列表.CurrentRow.Cells(5).Value.ToString)
                frm.ShowDialog()
            Else
                MsgBox("无数据")
            End If
        Catch ex As Exception

            AppHelpers.msgbox(ex.Message & vbCrLf & ex.StackTrace)
        End Try

    End Sub

End Class
