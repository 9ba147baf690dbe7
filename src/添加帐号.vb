Imports AppSettings
Imports DataAccess

Public Class 添加帐号
    ''' <summary>
    ''' Callers set these fields before showing the form. 是否修改 = True switches to edit mode, which
    ''' prefills the boxes and runs an update on the row with 帐号id instead of an insert.
    ''' </summary>
    Public 是否修改 As Boolean = False
    Public 帐号id As Integer = 0
    Public 帐号名称 As String = ""
    Public 帐号密码 As String = ""
    Public 博客地址 As String = ""
    Public 分类id As Integer = 0
    Private Sub 取消_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub 添加帐号_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AppHelpers.设置下拉(ComboBox1帐号分类, 0)
        ComboBox1属于博客.SelectedIndex = 0
        If 是否修改 Then
            TextBox1帐号名称.Text = 帐号名称
            TextBox1帐号密码.Text = 帐号密码
            TextBox1博客地址.Text = 博客地址


            ' Selects the category whose 分类id matches. Both sides are compared as numbers via
            ' CDbl. If nothing matches, the selection made by 设置下拉 stays.
            For ii As Integer = 0 To ComboBox1帐号分类.Items.Count - 1
                If CDbl(CType(ComboBox1帐号分类.Items(ii), AppHelpers.CategoryItem).分类id()) = 分类id Then
                    ComboBox1帐号分类.SelectedIndex = ii
                    Exit For
                End If
            Next
        End If

    End Sub

    Private Sub Button1确定添加_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1确定添加.Click
        Try
            ' Name and password are required, checked in that order. The blog address may be
            ' empty.
            If TextBox1帐号名称.Text.Trim() = "" Then
                AppHelpers.给出错误提示("请输入帐号名称", TextBox1帐号名称)
                TextBox1帐号名称.Focus()
                Exit Sub
            End If
            If TextBox1帐号密码.Text.Trim() = "" Then
                AppHelpers.给出错误提示("请输入帐号密码", TextBox1帐号密码)
                TextBox1帐号密码.Focus()
                Exit Sub
            End If
            ' Only the exact text "sina新浪" yields "[sina]". Every other choice stores an empty
            ' 所属博客.
            Dim 所属博客类型 As String = ""
            If ComboBox1属于博客.Text = "sina新浪" Then
                所属博客类型 = "[sina]"
            End If
            If 是否修改 Then
                ' Excludes the row being edited, so keeping its own name is not reported as a
                ' duplicate. Single quotes are doubled before being placed in the SQL.
                Dim dt As DataTable = DatabaseHelper.动态数据母(" select * from 帐号信息表 where 帐号名称 =  '" & TextBox1帐号名称.Text.Trim().Replace("'", "''") & "' and 帐号id<>" & 帐号id)
                If dt.Rows.Count > 0 Then
                    AppHelpers.给出错误提示("该帐号已经添加过了", TextBox1帐号名称)
                    TextBox1帐号名称.Focus()
                    Exit Sub
                End If
                ' The update leaves 所属博客 unchanged. If the call returns False, the form stays open
                ' with no message.
                If DatabaseHelper.动态数据操作母("  update 帐号信息表 set 帐号名称='" & TextBox1帐号名称.Text.Trim().Replace("'", "''") & "', 帐号密码='" & TextBox1帐号密码.Text.Trim().Replace("'", "''") & "',分类id='" & CType(ComboBox1帐号分类.SelectedItem, AppHelpers.CategoryItem).分类id() & "',博客地址='" & TextBox1博客地址.Text.Trim().Replace("'", "''") & "' where 帐号id=" & 帐号id) Then
                    MsgBox("更新帐号信息成功!")
                    Me.Close()
                    Exit Sub
                End If
            Else


                ' Any existing row with the same trimmed name blocks the insert.
                Dim dt As DataTable = DatabaseHelper.动态数据母("select * from 帐号信息表 where 帐号名称 = '" & TextBox1帐号名称.Text.Trim().Replace("'", "''") & "' ")
                If dt.Rows.Count > 0 Then
                    AppHelpers.给出错误提示("该帐号已经添加过了", TextBox1帐号名称)
                    TextBox1帐号名称.Focus()
                    Exit Sub
                End If
                If DatabaseHelper.动态数据操作母("insert into  帐号信息表(帐号名称,帐号密码,分类id,所属博客,博客地址) values('" & TextBox1帐号名称.Text.Trim().Replace("'", "''") & "','" & TextBox1帐号密码.Text.Trim().Replace("'", "''") & "','" & CType(ComboBox1帐号分类.SelectedItem, AppHelpers.CategoryItem).分类id() & "','" & 所属博客类型 & "','" & TextBox1博客地址.Text.Trim().Replace("'", "''") & "') ") Then
                    ' On success the form stays open, the text boxes are cleared and the category
                    ' choice is kept, ready for the next account.
                    AppHelpers.给出错误提示("添加成功!", TextBox1帐号名称)
                    TextBox1帐号名称.Text = ""
                    TextBox1帐号密码.Text = ""
                    TextBox1博客地址.Text = ""
                    TextBox1帐号名称.Focus()
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            ' Any exception from validation or database calls is shown as its message only.
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
