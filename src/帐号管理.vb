''' <summary>
''' Lists the accounts of one group: the caller sets 分类id and hands 读取帐号 its query.
''' </summary>
Public Class 帐号管理
    Public 分类id As Integer = 0

    Public Sub 读取帐号(ByVal sql As String)
        DataGridView1.DataSource = DataAccess.DatabaseHelper.查询数据库信息(sql)
    End Sub
End Class
