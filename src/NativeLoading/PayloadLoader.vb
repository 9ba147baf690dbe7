Namespace Global.NativeLoading
''' <summary>
''' A plain table of the texts the program looks up by number: the settings SQL and column names
''' and the word file of 管理伪原创. Nothing is decrypted or loaded.
''' </summary>
Module PayloadLoader

    Private ReadOnly 文本 As New Dictionary(Of Integer, String) From {
        {120882, "select * from 最后的"},
        {120934, "统计代码"},
        {120946, "博客的头部"},
        {120960, "博客的尾部"},
        {120974, "select * from 连接的关键字 order by 连接关键字id"},
        {121024, "连接关键字id"},
        {121032, "名称"},
        {121040, "连接地址"},
        {121048, "使用次数"},
        {121060, "select * from 关键字 order by 关键字id"},
        {121106, "关键字id"},
        {121114, "名称"},
        {121122, "使用次数"},
        {121134, "select * from 产品列表 order by id"},
        {121208, "id"},
        {121216, "名称"},
        {121228, "购买地址"},
        {121240, "使用次数"},
        {121252, "图片"},
        {121454, "\伪原创\词库.txt"},
        {121484, "保存成功"},
        {121496, "\伪原创\词库.txt"},
        {121526, "总计词语："},
        {121536, "行"}
    }

    Public Function DecryptPayloadString(ByVal id As Integer) As String
        Return 文本(id)
    End Function

End Module
End Namespace
