''' <summary>The window, the tray, the help menu and the small dialogs.</summary>
Public Class WindowTests

    <Fact>
    Public Sub MinimizingGoesToTheTrayAndTheTrayMenuShowsTheTabs()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.主窗口()
                   ' Minimizing is handled after a delay, so the 3 s wait comes before the window
                   ' is checked for being hidden in the tray.
                   f.WindowState = FormWindowState.Minimized
                   Ui.等待(3000)
                   Assert.False(f.Visible)
                   Assert.True(f.NotifyIcon1.Visible)
                   Assert.StartsWith("程序已经最小化到右下角托盘", f.NotifyIcon1.BalloonTipText)
                   ' Under Mono a form shown while the window manager still holds it minimized is hidden
                   ' again, so the test restores it in two steps before the tray menu's items.
                   f.WindowState = FormWindowState.Normal
                   ' The wait lets the restore settle before the tray's show item is clicked.
                   Ui.等待(1500)
                   f.显示窗口ToolStripMenuItem.PerformClick()
                   Ui.等待(500)
                   ' Joining three values into one string checks them together: visible, Normal
                   ' and the paging label hidden.
                   Assert.Equal("True Normal False", f.Visible & " " & f.WindowState.ToString & " " & f.Label5发布博文_分页_标签.Visible)
                   ' Each tray menu item must select its own tab page.
                   f.历史记录ToolStripMenuItem.PerformClick()
                   Assert.Same(f.TabPage1历史记录, f.TabControl1.SelectedTab)
                   f.帐号注册ToolStripMenuItem.PerformClick()
                   Assert.Same(f.TabPage2帐号注册, f.TabControl1.SelectedTab)
                   f.博文发布ToolStripMenuItem.PerformClick()
                   Assert.Same(f.TabPage1博文发布, f.TabControl1.SelectedTab)
                   f.程序设置ToolStripMenuItem.PerformClick()
                   Assert.Same(f.TabPage1程序设置, f.TabControl1.SelectedTab)
               End Sub)
    End Sub

    ''' <summary>
    ''' Closing and quitting end the process, so a second runner starts the program, reads the
    ''' roaming addresses, adds one and then closes or quits as 结束方式 says.
    ''' </summary>
    <Fact>
    Public Sub 子进程()
        ' Only the child process started by 子进程结束后 sets 结束方式, so in a normal run this test returns
        ' at once.
        Dim 结束方式 As String = Environment.GetEnvironmentVariable("结束方式")
        If 结束方式 Is Nothing Then Return
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.主窗口()
                   ' The added entry is "N个", where N is the number of addresses loaded at start;
                   ' "2个" proves that both lines of the file were read.
                   f.ListBox2空闲时漫游博客地址.Items.Add(f.ListBox2空闲时漫游博客地址.Items.Count & "个")
                   If 结束方式 = "关闭" Then f.Close() Else f.直接退出程序ToolStripMenuItem.PerformClick()
               End Sub)
    End Sub

    Private Shared Function 子进程结束后(ByVal 结束方式 As String) As String()
        ' The file is rewritten with two addresses before each child start, so each run begins
        ' from the same list.
        Dim 文件 As String = Path.Combine(Application.StartupPath, "已发布未访问网址.txt")
        File.WriteAllLines(文件, {"http://blog.sina.com.cn/u/1", "http://blog.sina.com.cn/u/2"})
        ' The child process runs only 子进程, through the xunit console under mono, with 结束方式 passed
        ' in its environment.
        Dim 启动 As New ProcessStartInfo("mono", "xunit.console.exe tests.dll -method Tests.WindowTests.子进程") With {.UseShellExecute = False, .WorkingDirectory = Application.StartupPath}
        启动.EnvironmentVariables("结束方式") = 结束方式
        Using p As Process = Process.Start(启动)
            ' A child that has not exited after 60 s fails the test.
            Assert.True(p.WaitForExit(60000))
        End Using
        Return File.ReadAllLines(文件)
    End Function

    <Fact>
    Public Sub ClosingSavesTheRoamingAddressesWhichTheNextStartReadsAndQuittingDoesNot()
        ' Closing writes the list back, with the added "2个"; quitting leaves the file exactly as
        ' it was seeded.
        Assert.Equal({"http://blog.sina.com.cn/u/1", "http://blog.sina.com.cn/u/2", "2个"}, 子进程结束后("关闭"))
        Assert.Equal({"http://blog.sina.com.cn/u/1", "http://blog.sina.com.cn/u/2"}, 子进程结束后("退出"))
    End Sub

    <Fact>
    Public Sub HelpMenuExplainsOpensFeedbackAndTheNicknameAndRoamingDialogs()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.主窗口()
                   ' The help text is expected in one message box containing "历史记录：".
                   f.程序说明ToolStripMenuItem.PerformClick()
                   Assert.Contains("历史记录：", Ui.消息.Single())
                   ' The browser log is deleted so that 浏览器地址, which waits for the file to
                   ' reappear, returns only this click's address.
                   File.Delete(Environment.GetEnvironmentVariable("BROWSER_LOG"))
                   f.建议反馈ToolStripMenuItem.PerformClick()
                   Assert.Equal({"http://www.taobaoke-blog.com/feedback.html"}, Ui.浏览器地址())
                   Dim 文件 As String = Path.Combine(Application.StartupPath, "留言", "name.txt")
                   ' Two nicknames separated by vbLf are expected to be counted as 2.
                   File.WriteAllText(文件, "小燕子" & vbLf & "淘宝达人")
                   Ui.对话框(GetType(留言管理)) = Sub(d)
                                                  Dim m As 留言管理 = d
                                                  Assert.Equal("总计用户昵称：2个", m.Label1.Text)
                                                  ' The padded text is expected to be saved trimmed,
                                                  ' replacing both nicknames.
                                                  m.RichTextBox1.Text = " 快乐购物 "
                                                  m.Button1保存退出.PerformClick()
                                              End Sub
                   f.留言管理ToolStripMenuItem.PerformClick()
                   Assert.Equal("快乐购物", File.ReadAllText(文件))
                   Assert.Equal("保存成功！", Ui.消息.Last())
                   ' 账号 is emptied so that the values checked at the end can only come from this
                   ' dialog.
                   AppSettings.AppHelpers.账号 = ""
                   ' The first pass confirms padded values, which must be stored trimmed. The
                   ' second cancels with another name, which must not overwrite them.
                   For Each 确定 As Boolean In {True, False}
                       Ui.对话框(GetType(漫游登录)) = Sub(d)
                                                      Dim m As 漫游登录 = d
                                                      m.TextBox1.Text = If(确定, " blogger01 ", "other")
                                                      m.TextBox2.Text = " secret01 "
                                                      If 确定 Then m.Button1确定登录.PerformClick() Else m.Button2.PerformClick()
                                                  End Sub
                       f.漫游登录ToolStripMenuItem.PerformClick()
                   Next
                   Assert.Equal({"blogger01", "secret01"}, {AppSettings.AppHelpers.账号, AppSettings.AppHelpers.密码})
               End Sub)
    End Sub

    <Fact>
    Public Sub DiskSerialAndRegistrationReportThatWmiCannotBeRead()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.主窗口()
                   ' Both items are expected to fail the same way, giving exactly two messages
                   ' that start with "无法读取硬盘号：".
                   f.硬盘号ToolStripMenuItem.PerformClick()
                   f.程序注册ToolStripMenuItem.PerformClick()
                   Assert.All(Ui.消息, Sub(m) Assert.StartsWith("无法读取硬盘号：", m))
                   Assert.Equal(2, Ui.消息.Count)
               End Sub)
    End Sub
End Class
