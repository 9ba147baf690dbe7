Public Class 发布博文_添加修改分类

    ''' <summary>
    ''' Set by the caller before the form is shown, because Load fills the parent list and picks its
    ''' selection from this flag and 分类id. True means the OK button renames and re-parents the row
    ''' with id 分类id; False means it inserts a new row.
    ''' </summary>
    Public 是否修改 As Boolean = False

    ''' <summary>
    ''' 是修改的时候，就需要指定一个识别码
    ''' </summary>
    Public 分类id As Integer = 0
    ''' <summary>
    ''' The existing name, copied into the text box on Load only in edit mode.
    ''' </summary>
    Public 分类名称 As String = ""

    ''' <summary>
    ''' Shared by every level of the recursive list fill and reset to 0 after each top-level
    ''' category; the indent level passed to a child level is its parent's level plus one.
    ''' </summary>
    Private 子类名称累加 As Integer = 0
    ''' <summary>
    ''' The parent list is filled first because its selection step reads 是否修改 and 分类id; the old name
    ''' is restored afterwards.
    ''' </summary>
    Private Sub 发布博文_添加修改分类_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call 添加分类到下拉列表()
        If 是否修改 Then
            '分类名称改为原来
            Me.TextBox1.Text = 分类名称
        End If
    End Sub

    Private Sub Button1关闭窗口_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1关闭窗口.Click
        Me.Close()
    End Sub

    Private Sub Button1确定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1确定.Click
        Try

            ' A name made only of spaces counts as empty, since names are trimmed before every
            ' check and save.
            If Me.TextBox1.Text.Trim() = "" Then
                AppSettings.AppHelpers.ToolTip1.IsBalloon = True
                AppSettings.AppHelpers.ToolTip1.SetToolTip(Me.TextBox1, "请输入分类名称")
                AppSettings.AppHelpers.ToolTip1.Show("请输入分类名称", Me.TextBox1, 1000)
                Me.TextBox1.Focus()
            Else


                ' Add mode: any existing row with the same trimmed name blocks the insert.
                If Me.是否修改 = False Then
                    '是否存在分类名称
                    Dim 分类_dt As DataTable = DataAccess.DatabaseHelper.Query("select * from  分类  where 分类名称='" & Me.TextBox1.Text.Trim().Replace("'", "''") & "'")
                    If 分类_dt.Rows.Count > 0 Then
                        AppSettings.AppHelpers.ToolTip1.IsBalloon = True
                        AppSettings.AppHelpers.ToolTip1.SetToolTip(Me.TextBox1, "分类名称重复！请重新填写分类名称")
                        AppSettings.AppHelpers.ToolTip1.Show("分类名称重复！请重新填写分类名称", Me.TextBox1, 1000)
                        Me.TextBox1.Focus()
                    Else
                        '添加分类
                        DataAccess.DatabaseHelper.Nonquery("insert into 分类(所属id,分类名称) values('" & CType(Me.ComboBox1所属分类.SelectedItem, AppSettings.AppHelpers.CategoryItem).Value & "','" & Me.TextBox1.Text.Trim().Replace("'", "''") & "')")
                        '设置所选分类id
                        Me.分类id = CInt(CType(Me.ComboBox1所属分类.SelectedItem, AppSettings.AppHelpers.CategoryItem).Value)
                        ' 分类id now holds the chosen parent's id, not the new row's, so the reload
                        ' below takes the non-edit branch and selects the root entry again.
                        AppSettings.AppHelpers.ToolTip1.IsBalloon = True
                        AppSettings.AppHelpers.ToolTip1.SetToolTip(Me.TextBox1, "添加分类成功：")
                        AppSettings.AppHelpers.ToolTip1.Show("添加分类成功：", Me.TextBox1, 1000)
                        添加分类到下拉列表()
                        '从新加载下拉列表
                        Me.TextBox1.Text = ""
                        ' The form stays open after an add so more categories can be entered; the
                        ' list was reloaded to include the new one.
                        Me.TextBox1.Focus()
                    End If

                Else
                    ' Edit mode leaves out the row being edited, so saving with an unchanged name
                    ' is allowed.
                    Dim 分类_dt As DataTable = DataAccess.DatabaseHelper.Query("select * from  分类  where 分类名称='" & Me.TextBox1.Text.Trim().Replace("'", "''") & "' and 分类id<>" & Me.分类id)
                    If 分类_dt.Rows.Count > 0 Then
                        AppSettings.AppHelpers.ToolTip1.IsBalloon = True
                        AppSettings.AppHelpers.ToolTip1.SetToolTip(Me.TextBox1, "修改值重复！请重新填写分类名称")
                        AppSettings.AppHelpers.ToolTip1.Show("修改值重复！请重新填写分类名称", Me.TextBox1, 1000)
                        Me.TextBox1.Focus()
                    Else
                        '修改分类
                        DataAccess.DatabaseHelper.Nonquery("update 分类 set 分类名称='" & Me.TextBox1.Text.Trim().Replace("'", "''") & "' , 所属id='" & CType(Me.ComboBox1所属分类.SelectedItem, AppSettings.AppHelpers.CategoryItem).Value & "' where 分类id=" & Me.分类id)
                        AppSettings.AppHelpers.ToolTip1.IsBalloon = True
                        AppSettings.AppHelpers.ToolTip1.SetToolTip(Me.TextBox1, "修改分类成功")
                        AppSettings.AppHelpers.ToolTip1.Show("修改分类成功", Me.TextBox1, 1000)
                        ' Edit mode closes after one successful save.
                        Me.Close()
                    End If
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub 添加分类到下拉列表()
        Try
            '添加内容到下拉列表框
            Me.ComboBox1所属分类.Items.Clear()
            ' Index 0 is always the root entry with value "0"; choosing it stores 0 as 所属id, which
            ' is exactly what the top-level filter below selects.
            Me.ComboBox1所属分类.Items.Add(New AppSettings.AppHelpers.CategoryItem("根目录", "0"))

            Dim dr As DataRow()
            ' The whole table is read once and the tree is built in memory with DataTable.Select,
            ' so only one query is needed however deep the tree goes.
            Dim dt As DataTable = DataAccess.DatabaseHelper.Query("select 分类id as id,分类名称,所属id from 分类")
            dr = dt.Select("所属id=0")
            Dim ii As Integer
            For ii = 0 To dr.Length - 1
                ' In edit mode the category itself is left out, and with it its subcategories: none
                ' of them can be its parent.
                If 是否修改 And CInt(dr(ii)("id")) = Me.分类id Then Continue For
                Me.ComboBox1所属分类.Items.Add(New AppSettings.AppHelpers.CategoryItem(dr(ii)("分类名称").ToString(), dr(ii)("id").ToString()))
                添加分类到下拉列表(CInt(dr(ii)("id")), CInt(dr(ii)("所属id")), 0, dt)
                子类名称累加 = 0
            Next
            If Me.分类id = 0 Then
                Me.ComboBox1所属分类.SelectedIndex = 0
            Else
                '修改？
                If 是否修改 Then
                    '1标识修改
                    Dim 分类id_dt As DataTable = DataAccess.DatabaseHelper.Query("select * from 分类 where 分类id=" & Me.分类id)
                    ' Selects the entry whose value matches the stored 所属id; a row whose parent id
                    ' is 0 matches the root entry.
                    If 分类id_dt.Rows.Count > 0 Then
                        For ii = 0 To Me.ComboBox1所属分类.Items.Count - 1
                            If CType(Me.ComboBox1所属分类.Items(ii), AppSettings.AppHelpers.CategoryItem).Value = 分类id_dt.Rows(0)("所属id") Then
                                Me.ComboBox1所属分类.SelectedIndex = ii
                                Exit For
                            End If
                        Next
                    End If
                Else
                    '无修改动作
                    Me.ComboBox1所属分类.SelectedIndex = 0
                End If

            End If

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Adds every child of id under its parent, depth first, then recurses into each child. Trace:
    ''' root A → B → C. A is added by the caller, and the call for A finds B, raises the counter to
    ''' 1 and adds "---B" with no indent. The call for B finds C, raises the counter to 2 and adds
    ''' one indent block plus "---C". The call for C finds nothing.
    ''' </summary>
    Private Sub 添加分类到下拉列表(ByVal id As Integer, ByVal 所属id As Integer, ByVal 子分类 As Integer, ByVal 分类dt As DataTable)
        Try
            Dim dr As DataRow()
            dr = 分类dt.Select("所属id=" & id.ToString())
            Dim 缩进 As String = ""
            If dr.Length > 0 Then

                子类名称累加 = 子类名称累加 + 1

                ' Each level of 子分类 adds three full-width spaces before the "---" marker.
                For i As Integer = 1 To 子分类
                    缩进 += "　　　"
                Next
                Dim ii As Integer
                For ii = 0 To dr.Length - 1
                    If 是否修改 And CInt(dr(ii)("id")) = Me.分类id Then Continue For
                    Me.ComboBox1所属分类.Items.Add(New AppSettings.AppHelpers.CategoryItem(缩进 + "---" + dr(ii)("分类名称").ToString(), dr(ii)("id").ToString()))
                    添加分类到下拉列表(CInt(dr(ii)("id")), CInt(dr(ii)("所属id")), 子分类 + 1, 分类dt)
                Next
            End If
        Catch ex As Exception

        End Try

    End Sub



    Private Sub 发布博文_添加修改分类_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
        Catch ex As Exception

        End Try
    End Sub
End Class
