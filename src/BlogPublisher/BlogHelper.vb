Imports 淘宝客新浪博客群建器

Namespace Global.BlogPublisher
''' <summary>
''' Fills the queued-post grid of the main form a page at a time, and the group trees.
''' </summary>
Module BlogHelper

    ''' <summary>
    ''' Shows page 页码 of the queued posts that match the filter 条件 (a where-clause part), sets
    ''' LastPage and the count and page labels.
    ''' </summary>
    Public Sub LoadPostPage(ByVal 条件 As String, ByVal 页码 As Integer)
        Dim 总数 As Integer = CInt(DataAccess.DatabaseHelper.ExecuteScalar("select count(*) from postlist where 1=1 " & 条件))
        AppSettings.AppHelpers.LastPage = Math.Max(1, (总数 + AppSettings.AppHelpers.页码单位 - 1) \ AppSettings.AppHelpers.页码单位)
        Form1.DataGridView1发布博文_博文列表.DataSource = DataAccess.DatabaseHelper.GetDataTable("select postlist.*,分类.分类名称 from postlist left join 分类 on postlist.biaoqian=分类.分类id where 1=1 " & 条件 & " order by postid limit @开始,@数量", "@开始", (Math.Max(1, 页码) - 1) * AppSettings.AppHelpers.页码单位, "@数量", AppSettings.AppHelpers.页码单位)
        Form1.Label5待发布.Text = "待发布:" & 总数 & "篇"
        Form1.Label5发布博文_分页_标签.Text = "第" & 页码 & "页/共" & AppSettings.AppHelpers.LastPage & "页"
    End Sub

    ''' <summary>
    ''' A root node with Tag "0" for all groups, and under it each 分类 with Tag = 分类id.
    ''' </summary>
    Public Sub FillTree(ByVal tree As TreeView)
        tree.Nodes.Clear()
        Dim root As TreeNode = tree.Nodes.Add("所有分组")
        root.Tag = "0"
        For Each dr As DataRow In DataAccess.DatabaseHelper.GetDataTable("select 分类id,分类名称 from 分类 order by 分类id").Rows
            root.Nodes.Add(dr("分类名称").ToString).Tag = dr("分类id").ToString
        Next
        tree.ExpandAll()
    End Sub

End Module
End Namespace
