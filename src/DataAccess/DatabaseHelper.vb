Imports MySqlConnector

Namespace Global.DataAccess
''' <summary>
''' The program's data layer over MariaDB. The forms call it under many names; every name stays
''' and hands on to one of the shared pieces: GetDataTable reads, Execute runs a statement.
''' </summary>
Module DatabaseHelper

    ''' <summary>
    ''' Read from App.config once: under Mono a later web request can leave the settings unreadable.
    ''' </summary>
    Private ReadOnly 连接字符串 As String = Configuration.ConfigurationManager.ConnectionStrings("blog").ConnectionString

    Public Function ConnectionString() As String
        Return 连接字符串
    End Function

    ''' <summary>
    ''' The statement with its parameters, given as name and value pairs ("@名称", 值, ...).
    ''' </summary>
    Private Function 命令(ByVal sql As String, ByVal conn As MySqlConnection, ByVal 参数() As Object) As MySqlCommand
        Dim cmd As New MySqlCommand(sql, conn)
        For i As Integer = 0 To 参数.Length - 2 Step 2
            cmd.Parameters.AddWithValue(CStr(参数(i)), 参数(i + 1))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Reads the rows of a select into a new table; a bad statement throws to the caller.
    ''' </summary>
    Public Function GetDataTable(ByVal sql As String, ByVal ParamArray 参数() As Object) As DataTable
        Dim dt As New DataTable
        Using conn As New MySqlConnection(ConnectionString()), da As New MySqlDataAdapter(命令(sql, conn, 参数))
            da.Fill(dt)
        End Using
        Return dt
    End Function

    Public Function GetTable(ByVal sql As String) As DataTable
        Return GetDataTable(sql)
    End Function

    Public Function Query(ByVal sql As String) As DataTable
        Return GetDataTable(sql)
    End Function

    Public Function SelectData(ByVal sql As String) As DataTable
        Return GetDataTable(sql)
    End Function

    Public Function [select](ByVal sql As String) As DataTable
        Return GetDataTable(sql)
    End Function

    Public Function 提取(ByVal sql As String) As DataTable
        Return GetDataTable(sql)
    End Function

    Public Function 查询数据库信息(ByVal sql As String) As DataTable
        Return GetDataTable(sql)
    End Function

    Public Function 动态数据母(ByVal sql As String) As DataTable
        Return GetDataTable(sql)
    End Function

    ''' <summary>
    ''' Runs one statement and returns the id of the row an insert made (0 for other statements).
    ''' </summary>
    Public Function ExecuteSql(ByVal sql As String, ByVal ParamArray 参数() As Object) As Integer
        Using conn As New MySqlConnection(ConnectionString()), cmd As MySqlCommand = 命令(sql, conn, 参数)
            conn.Open()
            cmd.ExecuteNonQuery()
            Return CInt(cmd.LastInsertedId)
        End Using
    End Function

    ''' <summary>
    ''' Runs one statement; True on success, False after logging the error.
    ''' </summary>
    Public Function Execute(ByVal sql As String, ByVal ParamArray 参数() As Object) As Boolean
        Try
            ExecuteSql(sql, 参数)
            Return True
        Catch ex As Exception
            AppSettings.AppHelpers.LogError(ex.Message & " " & sql)
            Return False
        End Try
    End Function

    Public Function ExecuteSettingsSql(ByVal sql As String) As Boolean
        Return Execute(sql)
    End Function

    Public Function Nonquery(ByVal sql As String) As Boolean
        Return Execute(sql)
    End Function

    Public Function insert(ByVal sql As String) As Boolean
        Return Execute(sql)
    End Function

    Public Function 执行(ByVal sql As String) As Boolean
        Return Execute(sql)
    End Function

    Public Function 操作数据库(ByVal sql As String) As Boolean
        Return Execute(sql)
    End Function

    Public Function 动态数据操作母(ByVal sql As String) As Boolean
        Return Execute(sql)
    End Function

    ''' <summary>
    ''' Prefixes "delete" to the rest of the statement, e.g. " from 关键字 where 关键字id=3".
    ''' </summary>
    Public Function 删除(ByVal sql As String) As Boolean
        Return Execute("delete" & sql)
    End Function

    Public Function ExecuteScalar(ByVal sql As String, ByVal ParamArray 参数() As Object) As Object
        Using conn As New MySqlConnection(ConnectionString()), cmd As MySqlCommand = 命令(sql, conn, 参数)
            conn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' Adds a row with the text and the current time to 日志.
    ''' </summary>
    Public Sub 日志(ByVal text As String)
        Execute("insert into 日志(内容,时间) values(@内容,now())", "@内容", text)
    End Sub

End Module
End Namespace
