Imports 淘宝客新浪博客群建器
Namespace Global.BlogHistory
Module HistoryPagingHelper

    ''' <summary>
    ''' Clears the grid, builds a filter string, reads one page of joined history and blog rows,
    ''' binds it, then recomputes the page total only while PostLastPage is 1 or less.
    ''' </summary>
    Sub LoadHistoryPage(ByVal 分类id As Integer, ByVal 页码 As Integer)
        ' The grid is rebound below only when rows come back, so an empty result leaves the grid
        ' blank.
        Form1.DataGridView1历史记录_博文列表.DataSource = Nothing '清空内存
        Dim 条件 As String = ""

        ' A zero or negative ID adds no group filter.
        If 分类id > 0 Then
            条件 += " and A.分类id=" & 分类id
        End If

        If 页码 <= 1 Then
            条件 += " order by A.id desc"
        Else
            条件 += " and A.id not in(select id from (select A.id from DW_历史记录 A where 1=1" & 条件 & " order by A.id desc limit " & (AppSettings.AppHelpers.页码单位 * (页码 - 1)) & ") T) order by A.id desc" '这是分页
        End If

        ' Shows the PostLastPage value from before this call's recount.
        Form1.Label5历史记录_分页_分页统计.Text = "第" + CStr(页码) + "页" + "/共" & AppSettings.AppHelpers.PostLastPage & "页"

        Dim 语句 As String = "select A.*,B.标题,B.tag from DW_历史记录 A join DW_博主 B on A.融合id=B.id where 1=1 " + 条件 + " limit " & AppSettings.AppHelpers.页码单位


        Dim SQL读取 As DataTable

        SQL读取 = DataAccess.DatabaseHelper.GetDataTable(语句)

        If SQL读取.Rows.Count > 0 Then

            Form1.DataGridViewTextBoxColumn1历史记录_标题.DataPropertyName = "标题" '定义表格对应列名
            Form1.DataGridViewTextBoxColumn3历史记录_博文id.DataPropertyName = "blogid" '定义表格对应列名
            Form1.DataGridViewTextBoxColumn4历史记录_tag.DataPropertyName = "tag" '定义表格对应列名
            Form1.Column1历史记录_发布时间.DataPropertyName = "Addtime" '定义表格对应列名
            Form1.Column1历史记录_博文地址.DataPropertyName = "blogurl" '定义表格对应列名
            Form1.Column1历史记录_发布帐号.DataPropertyName = "uname" '定义表格对应列名
            Form1.DataGridViewTextBoxColumn2历史记录_分类名称.DataPropertyName = "sortname" '定义表格对应列名
            Form1.DataGridViewTextBoxColumn3历史记录_使用次数.DataPropertyName = "num" '定义表格对应列名
            Form1.DataGridViewTextBoxColumn3历史记录_历史记录id.DataPropertyName = "id" '定义表格对应列名

            Form1.DataGridView1历史记录_博文列表.DataSource = SQL读取 '绑定数据源

        End If


        ' Once PostLastPage is above 1, later calls keep that total and do not count again.
        If AppSettings.AppHelpers.PostLastPage <= 1 Then

            Dim SQL条数 As DataTable

            SQL条数 = DataAccess.DatabaseHelper.GetDataTable("select * from DW_历史记录 A where 1=1 " & 条件)

            If SQL条数.Rows.Count > 0 Then
                ' Rounds up: 40 rows with a unit of 20 gives 2 pages, and 45 rows gives 45\20+1 =
                ' 3.
                If SQL条数.Rows.Count Mod AppSettings.AppHelpers.页码单位 = 0 Then
                    AppSettings.AppHelpers.PostLastPage = CInt((SQL条数.Rows.Count) / AppSettings.AppHelpers.页码单位)
                Else
                    AppSettings.AppHelpers.PostLastPage = (SQL条数.Rows.Count \ AppSettings.AppHelpers.页码单位) + 1 '总页数
                End If
            Else
                ' No matching rows still counts as one page.
                AppSettings.AppHelpers.PostLastPage = 1
            End If

            Form1.Label5历史记录_分页_统计.Text = "共" & SQL条数.Rows.Count & "条/" & AppSettings.AppHelpers.页码单位 & "条"

            ' Sets the label again with the recounted page total; the first load, page 0, shows
            ' page 1.
            Form1.Label5历史记录_分页_分页统计.Text = "第" & Math.Max(页码, 1) & "页/共" & AppSettings.AppHelpers.PostLastPage & "页"
        End If


    End Sub


End Module
End Namespace
