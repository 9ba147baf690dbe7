Imports System.Text.RegularExpressions
Imports System.Web

''' <summary>
''' Takes a seed word, fetches the search engine's suggestions for it and saves the ones that are
''' not stored yet into 关键字.
''' </summary>
Public Class 从搜索引擎抓取关键字

    Private Sub Button1抓取_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1抓取.Click
        If TextBox1关键字.Text.Trim = "" Then
            MsgBox("请输入关键字！")
            TextBox1关键字.Focus()
            Exit Sub
        End If
        ' The suggestion service answers window.baidu.sug({q:"...",p:false,s:["...","..."]}).
        Dim 页面 As String = Form1.GetModel("http://suggestion.baidu.com/su?wd=" & HttpUtility.UrlEncode(TextBox1关键字.Text.Trim, System.Text.Encoding.GetEncoding("gb2312")))
        Dim 新增 As Integer = 0
        ListBox1.Items.Clear()
        For Each m As Match In Regex.Matches(Regex.Match(页面, "s:\[(.*?)\]").Groups(1).Value, """([^""]+)""")
            Dim 词 As String = m.Groups(1).Value
            ListBox1.Items.Add(词)
            If DataAccess.DatabaseHelper.GetDataTable("select 关键字id from 关键字 where 名称=@名称", "@名称", 词).Rows.Count = 0 Then
                DataAccess.DatabaseHelper.Execute("insert into 关键字(名称) values(@名称)", "@名称", 词)
                新增 += 1
            End If
        Next
        Label2.Text = "抓取到" & ListBox1.Items.Count & "个关键字，新增" & 新增 & "个"
    End Sub

    Private Sub Button2关闭窗口_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2关闭窗口.Click
        Me.Close()
    End Sub
End Class
