Public Class 连接关键字

    ''' <summary>
    ''' Row id used in the update's where clause; it is only read when 是否修改 is True.
    ''' </summary>
    Public 连接关键字id As Integer
    Public Keyword As String = ""
    Public 地址 As String = ""
    ''' <summary>
    ''' Chooses the mode: False inserts a new row and keeps the dialog open, True updates row
    ''' 连接关键字id and closes. Set it, with Keyword and 地址, before the form loads.
    ''' </summary>
    Public 是否修改 As Boolean = False

    Private Sub Button2关闭窗口_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2关闭窗口.Click
        Me.Close()
    End Sub

    Private Shared Function 转义SQL(ByVal 值 As String) As String
        ' Doubles backslashes, then single quotes, so O'Ne\il becomes O''Ne\\il inside the quoted
        ' SQL literal.
        Return 值.Replace("\", "\\").Replace("'", "''")
    End Function

    Private Sub Button1确定保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1确定保存.Click
        Try
            ' Values are trimmed before both the empty check and the SQL, so a field of only
            ' spaces counts as empty.
            If TextBox1关键字.Text.Trim = "" Then
                AppSettings.AppHelpers.提示更新("关键字不能为空！", TextBox1关键字)
                TextBox1关键字.Focus()
                Exit Sub
            End If
            If TextBox2连接地址.Text.Trim = "" Then
                AppSettings.AppHelpers.提示更新("连接地址不能为空！", TextBox2连接地址)
                TextBox2连接地址.Focus()
                Exit Sub
            End If
            If Not 是否修改 Then
                ' A failed insert keeps both boxes and shows no success.
                If DataAccess.DatabaseHelper.insert("insert into 连接的关键字 set 名称='" & 转义SQL(TextBox1关键字.Text.Trim) & "',连接地址='" & 转义SQL(TextBox2连接地址.Text.Trim) & "',添加时间=now()") Then
                    ' Clearing both boxes lets the next pair be typed without reopening the dialog.
                    TextBox1关键字.Text = ""
                    TextBox2连接地址.Text = ""
                    AppSettings.AppHelpers.提示更新("添加成功", TextBox1关键字)
                End If
            Else
                Dim dt As Data.DataTable = DataAccess.DatabaseHelper.select("select 名称 from 连接的关键字 where 名称='" & 转义SQL(TextBox1关键字.Text.Trim) & "' and 连接关键字id<>" & 连接关键字id)
                ' Any other row with this name stops the update before it is sent.
                If dt.Rows.Count > 0 Then
                    MsgBox("已经存在此标签！")
                    TextBox1关键字.Focus()
                    Exit Sub
                End If
                If DataAccess.DatabaseHelper.insert("update 连接的关键字 set 名称='" & 转义SQL(TextBox1关键字.Text.Trim) & "',连接地址='" & 转义SQL(TextBox2连接地址.Text.Trim) & "' where 连接关键字id=" & 连接关键字id) Then Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub 连接关键字_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' In edit mode the boxes show the values handed in by the caller.
            If 是否修改 Then
                TextBox1关键字.Text = Keyword
                TextBox2连接地址.Text = 地址
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
