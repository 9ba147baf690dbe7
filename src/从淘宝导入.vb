Imports System.IO
Imports System.Net
Imports System.Text.RegularExpressions
Imports System.Web

''' <summary>
''' Takes a search word, fetches Taobao's matching products, stores them in 产品列表 and their
''' pictures in goodsimg beside the program.
''' </summary>
Public Class 从淘宝导入

    Private Sub Button1导入_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1导入.Click
        If TextBox1搜索词.Text.Trim = "" Then
            MsgBox("请输入搜索词！")
            TextBox1搜索词.Focus()
            Exit Sub
        End If
        ' The search word is URL-encoded from its GB2312 bytes, not UTF-8. The page text that
        ' Form1.GetModel returns is what the regular expression below scans.
        Dim 页面 As String = Form1.GetModel("http://s.taobao.com/search?q=" & HttpUtility.UrlEncode(TextBox1搜索词.Text.Trim, System.Text.Encoding.GetEncoding("gb2312")))
        Dim 目录 As String = Path.Combine(Application.StartupPath, "goodsimg")
        ' CreateDirectory does nothing when goodsimg already exists, so repeated imports reuse the
        ' folder. It must run before DownloadFile, which needs the folder to be there.
        Directory.CreateDirectory(目录)
        ListBox1.Items.Clear()
        ' Each product is <div class="item"><a href="购买地址">名称</a><em>单价</em><img src="图片"></div>.
        For Each m As Match In Regex.Matches(页面, "<div class=""item""><a href=""([^""]*)"">([^<]*)</a><em>([^<]*)</em><img src=""([^""]*)""")
            Dim 图片 As String = Path.Combine(目录, Path.GetFileName(New Uri(m.Groups(4).Value).AbsolutePath))
            Using 下载 As New WebClient
                下载.DownloadFile(m.Groups(4).Value, 图片)
            End Using
            ' The name, price and buy address are HTML-decoded before they are stored, while the
            ' list box shows the raw name. 图片 stores the full local path, not the picture URL.
            DataAccess.DatabaseHelper.Execute("insert into 产品列表(名称,单价,图片,购买地址) values(@名称,@单价,@图片,@购买地址)", "@名称", HttpUtility.HtmlDecode(m.Groups(2).Value), "@单价", HttpUtility.HtmlDecode(m.Groups(3).Value), "@图片", 图片, "@购买地址", HttpUtility.HtmlDecode(m.Groups(1).Value))
            ListBox1.Items.Add(m.Groups(2).Value)
        Next
        ' The list box was cleared before the loop and gets one entry per inserted product, so its
        ' count equals the number imported.
        Label2.Text = "导入" & ListBox1.Items.Count & "个产品"
    End Sub

    Private Sub Button2关闭窗口_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2关闭窗口.Click
        Me.Close()
    End Sub
End Class
