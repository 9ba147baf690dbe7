''' <summary>Form1's page and login calls, answered by the web stand-in.</summary>
Public Class WebTests

    <Fact>
    Public Sub GetModelReturnsAGb2312PageDecoded()
        ' GetModel is expected to decode a gb2312 page into readable text.
        Ui.Run(Sub() Assert.Contains("我的淘宝小店博客", Ui.主窗口().GetModel("http://blog.sina.com.cn/shop.html")))
    End Sub

    <Fact>
    Public Sub GetModelGivesAnEmptyResultForAnAddressNothingAnswers()
        ' An address with no answer gives "" instead of throwing.
        Ui.Run(Sub() Assert.Equal("", Ui.主窗口().GetModel("http://blog.sina.com.cn/no-such-page.html")))
    End Sub

    <Fact>
    Public Sub GetModel2LogsAnExpiredPageOnlyInTheStatusBox()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.主窗口()
                   ' Emptying the status box first allows the exact check at the end.
                   f.TextBox1发布博文_实时状况.Text = ""
                   Assert.Contains("到期了", f.GetModel2("http://blog.sina.com.cn/expired.html"))
                   Assert.Contains("我的淘宝小店博客", f.GetModel2("http://blog.sina.com.cn/shop.html"))
                   ' Only the expired page is logged, with one vbCrLf; the normal fetch adds
                   ' nothing.
                   Assert.Equal("http://blog.sina.com.cn/expired.html" & vbCrLf, f.TextBox1发布博文_实时状况.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub SendLoginIsTrueOnlyForAKnownUserAndPassword()
        Ui.Run(Sub()
                   Dim f As Form1 = Ui.主窗口()
                   ' Only the known user with the right password returns True.
                   Assert.True(f.SendLogin测试("http://login.sina.com.cn/sso/login.php", "username=blogger01&password=secret01", "blogger01"))
                   Assert.False(f.SendLogin测试("http://login.sina.com.cn/sso/login.php", "username=blogger01&password=wrong", "blogger01"))
               End Sub)
    End Sub
End Class
