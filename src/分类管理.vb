Imports DataAccess

''' <summary>
''' Grid rows come from the 分类 table through 读取分类; every add, edit or delete handler below calls it
''' again afterwards so the grid shows the database's current state.
''' </summary>
Public Class 分类管理

    Public Sub 读取分类()
        ' Unbinding first makes the new table replace the old rows instead of merging with them.
        DataGridView1.DataSource = Nothing
        Dim dt As DataTable = DatabaseHelper.查询数据库信息("SELECT 分类.* from 分类 Order by 分类id ASC")
        ' AutoGenerateColumns is off, so only these three designer columns bind by name; the two
        ' count columns stay unbound and are filled row by row below.
        Column1分类id.DataPropertyName = "分类id"
        Column1分类名称.DataPropertyName = "分类名称"
        Column1创建时间.DataPropertyName = "创建时间"
        DataGridView1.DataSource = dt
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            ' Cell 0 holds 分类id and the text is converted implicitly to an integer, so a
            ' non-numeric value throws and the caller's empty Catch ends the refresh; ids of zero
            ' or below get no count.
            Dim i分类id As Int32 = DataGridView1.Rows(i).Cells(0).Value.ToString
            If i分类id > 0 Then
                ' One count query runs per row, so 10 categories cost 10 extra queries.
                Dim dtb As DataTable = DatabaseHelper.查询数据库信息("select count(*) as 文章数量 from 帐号信息表 where 分类id=" & i分类id)
                If dtb.Rows.Count > 0 Then
                    ' The count of 帐号信息表 rows is written into cell index 2.
                    DataGridView1.Rows(i).Cells(2).Value = dtb.Rows(0).Item("文章数量").ToString
                End If
            End If
        Next
    End Sub

    Private Sub 分类管理_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' This must be set before 读取分类 binds, or the table's own columns would appear beside
            ' the designer columns.
            DataGridView1.AutoGenerateColumns = False
            读取分类()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button1添加分类_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1添加分类.Click
        Try
            Dim f As New 发布博文_添加修改分类
            ' ShowDialog blocks until the dialog closes, so the reload that follows sees what it
            ' saved.
            f.ShowDialog()
            读取分类()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub 添加分类ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加分类ToolStripMenuItem.Click
        ' The context menu items reuse the button handlers and pass Nothing, which those handlers
        ' never read.
        Button1添加分类_Click(Nothing, Nothing)
    End Sub

    Private Sub Button2修改选中分类_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2修改选中分类.Click
        Try
            Dim f As New 发布博文_添加修改分类
            ' With no current row, CurrentRow is Nothing, the exception is swallowed and no dialog
            ' opens.
            f.分类id = DataGridView1.CurrentRow.Cells(0).Value.ToString
            f.分类名称 = DataGridView1.CurrentRow.Cells(1).Value.ToString
            f.是否修改 = True
            f.Button1确定.Text = "修 改"
            f.Text = "修改分类"
            f.ShowDialog()
            读取分类()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub 修改选中分类ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改选中分类ToolStripMenuItem.Click
        Button2修改选中分类_Click(Nothing, Nothing)
    End Sub


    Private Sub Button2删除选中分类_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2删除选中分类.Click
        Try
            Dim i分类id As Int32 = DataGridView1.CurrentRow.Cells(0).Value.ToString
            ' The deletes run only on Yes; the id enters the SQL text as an integer.
            If MsgBox("删除将附带删除此分类下的所有帐号，以及帐号下的所有文章！" & vbNewLine & "确定要删除么？", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, "警告") = MsgBoxResult.Yes Then
                DatabaseHelper.操作数据库("delete from 分类 where 分类id=" & i分类id)
                Dim dtb As DataTable = DatabaseHelper.查询数据库信息("select * from 帐号信息表 where 分类id=" & i分类id)
                DatabaseHelper.操作数据库("delete from 帐号信息表 where 分类id=" & i分类id)
                If dtb.Rows.Count > 0 Then
                    For Each drr As DataRow In dtb.Rows
                        ' Each account's 帐号名称 value is joined into the SQL in quotes.
                        DatabaseHelper.操作数据库("delete from 帐号信息表 where 帐号名称='" & drr("帐号名称").ToString & "'")
                    Next
                    DatabaseHelper.操作数据库("delete from 帐号信息表 where 分类id=" & i分类id)
                End If
                读取分类()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub 删除选中分类ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除选中分类ToolStripMenuItem.Click
        Button2删除选中分类_Click(Nothing, Nothing)
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Try
            Dim f As New 帐号管理
            f.分类id = DataGridView1.CurrentRow.Cells(0).Value.ToString
            ' The 帐号管理 form gets the id and its account query before ShowDialog, so its rows are
            ' loaded when it appears.
            f.读取帐号("select 帐号信息表.* from 分类,帐号信息表 where 帐号信息表.分类id=分类.分类id and 帐号信息表.分类id=" & DataGridView1.CurrentRow.Cells(0).Value.ToString & "  group by 帐号信息表.帐号名称 ")
            f.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

End Class
