Imports MySqlConnector

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser

#Region "历史记录_博文列表"

    ''' <summary>
    ''' Pages through pending posts using the shared CurrentPage held in AppSettings.AppHelpers,
    ''' then asks BlogHelper.LoadPostPage to fill that page from PostSource; all four post-page
    ''' buttons follow this set-then-load order.
    ''' </summary>
    Private Sub GoToFirstPage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2发布博文_分页_首页.Click
        Try
            ' A failed load is shown in a message; CurrentPage is already changed by then.
            AppSettings.AppHelpers.CurrentPage = 1
            BlogPublisher.BlogHelper.LoadPostPage(AppSettings.AppHelpers.PostSource, AppSettings.AppHelpers.CurrentPage)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub GoToPreviousPage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2发布博文_分页_上一页.Click
        Try
            ' Decrement first and clamp afterwards, so the lower bound is 1: on page 1 the value
            ' briefly becomes 0, is reset to 1, and page 1 is reloaded.
            AppSettings.AppHelpers.CurrentPage = AppSettings.AppHelpers.CurrentPage - 1
            If AppSettings.AppHelpers.CurrentPage <= 1 Then
                AppSettings.AppHelpers.CurrentPage = 1
            End If
            BlogPublisher.BlogHelper.LoadPostPage(AppSettings.AppHelpers.PostSource, AppSettings.AppHelpers.CurrentPage)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors GoToPreviousPage at the upper end, using LastPage as the ceiling instead of 1.
    ''' </summary>
    Private Sub GoToNextPage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2发布博文_博文分页_下一页.Click
        Try

            AppSettings.AppHelpers.CurrentPage = AppSettings.AppHelpers.CurrentPage + 1
            ' Clamp to LastPage after incrementing: with LastPage 5, pressing next on page 5 gives
            ' 6, which is set back to 5 and page 5 is reloaded.
            If AppSettings.AppHelpers.CurrentPage >= AppSettings.AppHelpers.LastPage Then
                AppSettings.AppHelpers.CurrentPage = AppSettings.AppHelpers.LastPage
            End If
            BlogPublisher.BlogHelper.LoadPostPage(AppSettings.AppHelpers.PostSource, AppSettings.AppHelpers.CurrentPage)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub GoToLastPage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2发布博文_博文分页_尾页.Click
        Try
            ' Jumps straight to LastPage with no bounds check, so the page loaded is whatever
            ' LastPage currently holds.
            AppSettings.AppHelpers.CurrentPage = AppSettings.AppHelpers.LastPage
            BlogPublisher.BlogHelper.LoadPostPage(AppSettings.AppHelpers.PostSource, AppSettings.AppHelpers.CurrentPage)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub OnGroupTreeMouseEmpty(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView1历史记录_分组.MouseClick
    End Sub


    ''' <summary>
    ''' Double-clicking a group node switches the history list to that group; the node's Tag carries
    ''' the group id as text.
    ''' </summary>
    Private Sub SelectHistoryGroup(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeView1历史记录_分组.MouseDoubleClick
        Try
            ' An empty Tag means the node has no group id, so the user is prompted instead of
            ' loading.
            If TreeView1历史记录_分组.SelectedNode.Tag <> "" Then '这是点击节点时，NODE传过来的值
                ' Resets the history page ceiling to 1 before the load; the next/last buttons
                ' clamp against PostLastPage, so they cannot move past page 1 until that value is
                ' raised.
                AppSettings.AppHelpers.PostLastPage = 1
                AppSettings.AppHelpers.PostPage = 1
                ' The chosen group is stored in shared state because the four history paging
                ' buttons reload using SelectedGroupId rather than reading the tree again.
                AppSettings.AppHelpers.SelectedGroupId = CInt(TreeView1历史记录_分组.SelectedNode.Tag)
                BlogHistory.HistoryPagingHelper.LoadHistoryPage(AppSettings.AppHelpers.SelectedGroupId, 0)
            Else
                MsgBox("请先选中分组")
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Opens the double-clicked history row in the 浏览器 dialog, using column 5 both for the address
    ''' box and for navigation.
    ''' </summary>
    Private Sub OpenSelectedPost(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1历史记录_博文列表.CellDoubleClick
        Try
            ' The row is opened only when column 4 is non-empty; otherwise the user is told there
            ' is no address.
            If DataGridView1历史记录_博文列表.CurrentRow.Cells(4).Value.ToString <> "" Then
                Dim f As New 浏览器
                f.TextBox1.Text = DataGridView1历史记录_博文列表.CurrentRow.Cells(5).Value.ToString
                f.WebBrowser1.Navigate(DataGridView1历史记录_博文列表.CurrentRow.Cells(5).Value.ToString)
                ' ShowDialog blocks until the browser window closes, so only one post is viewed at
                ' a time.
                f.ShowDialog()
            Else
                MsgBox("网址不存在")
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' History paging keeps its own counters, PostPage and PostLastPage, separate from the
    ''' pending-post CurrentPage and LastPage, and always reloads for SelectedGroupId.
    ''' </summary>
    Private Sub ShowFirstPostPage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2历史记录_分页_首页.Click
        Try
            AppSettings.AppHelpers.PostPage = 1
            BlogHistory.HistoryPagingHelper.LoadHistoryPage(AppSettings.AppHelpers.SelectedGroupId, 1)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ShowPreviousPostPage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2历史记录_分页_上一页.Click
        Try
            ' Same decrement-then-clamp rule as the post list: from page 1 the value drops to 0
            ' and is reset to 1.
            AppSettings.AppHelpers.PostPage = AppSettings.AppHelpers.PostPage - 1
            If AppSettings.AppHelpers.PostPage <= 1 Then
                AppSettings.AppHelpers.PostPage = 1
            End If
            BlogHistory.HistoryPagingHelper.LoadHistoryPage(AppSettings.AppHelpers.SelectedGroupId, AppSettings.AppHelpers.PostPage)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub ShowNextPostPage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2历史记录_分页_下一页.Click
        Try
            AppSettings.AppHelpers.PostPage = AppSettings.AppHelpers.PostPage + 1
            ' With PostLastPage 3, next on page 3 yields 4 and is clamped back to 3.
            If AppSettings.AppHelpers.PostPage >= AppSettings.AppHelpers.PostLastPage Then
                AppSettings.AppHelpers.PostPage = AppSettings.AppHelpers.PostLastPage
            End If
            BlogHistory.HistoryPagingHelper.LoadHistoryPage(AppSettings.AppHelpers.SelectedGroupId, AppSettings.AppHelpers.PostPage)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub ShowLastPostPage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2历史记录_分页_最后一页.Click
        Try
            AppSettings.AppHelpers.PostPage = AppSettings.AppHelpers.PostLastPage
            BlogHistory.HistoryPagingHelper.LoadHistoryPage(AppSettings.AppHelpers.SelectedGroupId, AppSettings.AppHelpers.PostPage)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "程序设置"
    ''' <summary>
    ''' Writes the trimmed tracking-code text into the 统计代码 column and confirms with a message;
    ''' failures are logged with the handler name and stack trace instead of being shown.
    ''' </summary>
    Private Sub SaveStatCode(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2程序设置_确定添加统计代码.Click

        Try
            Using conn As New MySqlConnection '连接数据库
                conn.ConnectionString = DataAccess.DatabaseHelper.ConnectionString()
                conn.Open()
                ' The UPDATE has no WHERE clause, so every row of 最后的 receives the value; the table is
                ' used as a single settings record.
                Dim cmd As New MySqlCommand("update 最后的 set 统计代码=@统计代码", conn)
                ' MySqlConnector binds parameters by name, so the placeholder @统计代码 takes this
                ' value.
                cmd.Parameters.AddWithValue("@统计代码", TextBox1程序设置_统计代码.Text.Trim)
                cmd.ExecuteNonQuery()
                ' The message box reports success only when every earlier step succeeds; Using
                ' releases the connection on failure too.
                conn.Close()
            End Using
            MsgBox("操作成功")
        Catch ex As Exception
            AppSettings.AppHelpers.LogError(ex.Message & "在Form1.vb中的Button2程序设置_确定添加统计代码_Click" & ex.StackTrace)
        End Try
    End Sub

    Private Sub ShowStatCodeSample(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1程序设置_统计代码示例.Click
        Dim f As New 统计代码示例
        f.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same pattern as SaveStatCode, but stores the trimmed header text in the 博客的头部 column of
    ''' every row of 最后的.
    ''' </summary>
    Private Sub SaveCustomPostHeader(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2程序设置_自定义博文头部.Click
        Try
            Using conn As New MySqlConnection '连接数据库
                conn.ConnectionString = DataAccess.DatabaseHelper.ConnectionString()
                conn.Open()
                Dim cmd As New MySqlCommand("update 最后的 set 博客的头部=@博客的头部", conn)
                cmd.Parameters.AddWithValue("@博客的头部", TextBox1程序设置_自定义博文头部.Text.Trim)
                cmd.ExecuteNonQuery()
                conn.Close()
            End Using
            MsgBox("操作成功")
        Catch ex As Exception
            AppSettings.AppHelpers.LogError(ex.Message & "在Form1.vb中的Button2程序设置_自定义博文头部_Click" & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern again for the footer text, written to the 博客的尾部 column.
    ''' </summary>
    Private Sub SaveCustomPostFooter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3程序设置_自定义尾部.Click
        Try
            Using conn As New MySqlConnection '连接数据库
                conn.ConnectionString = DataAccess.DatabaseHelper.ConnectionString()
                conn.Open()
                Dim cmd As New MySqlCommand("update 最后的 set 博客的尾部=@博客的尾部", conn)
                cmd.Parameters.AddWithValue("@博客的尾部", TextBox4程序设置_自定义尾部.Text.Trim)
                cmd.ExecuteNonQuery()
                conn.Close()
            End Using
            MsgBox("操作成功")
        Catch ex As Exception
            AppSettings.AppHelpers.LogError(ex.Message & "在Form1.vb中的Button3程序设置_自定义尾部_Click" & ex.StackTrace)
        End Try
    End Sub
#End Region

#Region "连接设置_连接关键字"
    ''' <summary>
    ''' After the modal 连接关键字 dialog closes, the grid is reloaded through SettingsLoader so any
    ''' added row appears.
    ''' </summary>
    Private Sub AddConnectionKeyword(sender As System.Object, e As System.EventArgs) Handles 添加连接关键字ToolStripMenuItem.Click
        Try

            Dim f As New 连接关键字
            f.ShowDialog()
            BlogToolUi.SettingsLoader.LoadConnectionKeywords()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Draws a 1-based row number in the row header after each row paints, e.g. RowIndex 0 shows
    ''' "1"; the text sits 20 pixels right and 4 pixels down from the row's top-left corner.
    ''' </summary>
    Private Sub PaintConnectionRowNumber(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1程序配置_连接关键字.RowPostPaint
        Try
            Using sb As New SolidBrush(DataGridView1程序配置_连接关键字.RowHeadersDefaultCellStyle.ForeColor)
                e.Graphics.DrawString((e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture), DataGridView1程序配置_连接关键字.DefaultCellStyle.Font, sb, e.RowBounds.Location.X + 20, e.RowBounds.Location.Y + 4)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the same dialog in edit mode, preloaded from the current row: column 4 is the record
    ''' id, column 2 the keyword and column 3 the 地址 value.
    ''' </summary>
    Private Sub EditConnectionKeyword(sender As System.Object, e As System.EventArgs) Handles 修改选中关键字ToolStripMenuItem.Click
        Try

            Dim f As New 连接关键字
            ' 是否修改 must be set before ShowDialog, because the dialog only reads these fields once
            ' it is shown.
            f.是否修改 = True
            f.连接关键字id = CInt(DataGridView1程序配置_连接关键字.CurrentRow.Cells(4).Value.ToString)
            f.Keyword = DataGridView1程序配置_连接关键字.CurrentRow.Cells(2).Value.ToString
            f.地址 = DataGridView1程序配置_连接关键字.CurrentRow.Cells(3).Value.ToString
            f.ShowDialog()
            ' ShowDialog blocks, so the reload runs only after the edit dialog has closed.
            BlogToolUi.SettingsLoader.LoadConnectionKeywords()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Deletes the current row's record by id taken from column 4; the grid is reloaded only when
    ''' 删除 returns True.
    ''' </summary>
    Private Sub DeleteConnectionKeyword(sender As System.Object, e As System.EventArgs) Handles 删除选中关键字ToolStripMenuItem.Click
        Try
            If DataGridView1程序配置_连接关键字.CurrentRow.Cells(4).Value.ToString <> "" Then
                ' CInt converts the id to an integer before it is joined into the clause, so a
                ' non-numeric cell throws and the delete is skipped.
                If DataAccess.DatabaseHelper.删除(" from 连接的关键字 where 连接关键字id=" & CInt(DataGridView1程序配置_连接关键字.CurrentRow.Cells(4).Value.ToString)) = True Then
                    BlogToolUi.SettingsLoader.LoadConnectionKeywords()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for Yes/No confirmation, then clears the whole 连接的关键字 table, since this clause has no
    ''' WHERE condition.
    ''' </summary>
    Private Sub ConfirmDeleteConnection(sender As System.Object, e As System.EventArgs) Handles 全部删除ToolStripMenuItem.Click
        Try
            If MsgBox("您确定要全部删除吗？", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "温馨提示") = MsgBoxResult.Yes Then
                ' The clear-all still requires a current row whose id cell is non-empty, so an
                ' empty grid skips the delete.
                If DataGridView1程序配置_连接关键字.CurrentRow.Cells(4).Value.ToString <> "" Then
                    If DataAccess.DatabaseHelper.删除(" from 连接的关键字") = True Then
                        BlogToolUi.SettingsLoader.LoadConnectionKeywords()
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

#Region "关键字_关键字"
    ''' <summary>
    ''' Keyword maintenance mirrors the connection-keyword handlers, but failures here are logged
    ''' instead of shown.
    ''' </summary>
    Private Sub AddKeyword(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem17.Click
        Try
            Dim f As New 关键字
            f.ShowDialog()
            BlogToolUi.SettingsLoader.LoadKeywords()
        Catch ex As Exception
            AppSettings.AppHelpers.LogError(ex.Message & "在Form1.vb中的ToolStripMenuItem17_Click" & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' Numbers keyword rows the same way as the connection grid, at the same 20 and 4 pixel
    ''' offsets.
    ''' </summary>
    Private Sub DataGridView1程序设置_关键字_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGridView1程序设置_关键字.RowPostPaint
        Try
            Using sb As New SolidBrush(DataGridView1程序设置_关键字.RowHeadersDefaultCellStyle.ForeColor)
                e.Graphics.DrawString((e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture), DataGridView1程序设置_关键字.DefaultCellStyle.Font, sb, e.RowBounds.Location.X + 20, e.RowBounds.Location.Y + 4)
            End Using
        Catch ex As Exception
            AppSettings.AppHelpers.LogError(ex.Message & "在Form1.vb中的DataGridView1程序设置_关键字_RowPostPaint" & ex.StackTrace)
        End Try
    End Sub

    Private Sub EditKeyword(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem18.Click
        Try
            Dim f As New 关键字
            f.是否修改 = True
            ' In the keyword grid the record id is in column 3 and the keyword text in column 2,
            ' one column earlier than in the connection grid.
            f.关键字id = CInt(DataGridView1程序设置_关键字.CurrentRow.Cells(3).Value.ToString)
            f._keywordText = DataGridView1程序设置_关键字.CurrentRow.Cells(2).Value.ToString
            f.ShowDialog()
            BlogToolUi.SettingsLoader.LoadKeywords()
        Catch ex As Exception
            AppSettings.AppHelpers.LogError(ex.Message & "在Form1.vb中的ToolStripMenuItem18_Click" & ex.StackTrace)
        End Try
    End Sub
    Private Sub DeleteKeyword(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem19.Click
        Try
            If DataGridView1程序设置_关键字.CurrentRow.Cells(3).Value.ToString <> "" Then
                ' Deletes one keyword by its integer id from column 3, then refreshes the list
                ' only when 删除 reports success.
                If DataAccess.DatabaseHelper.删除(" from 关键字 where 关键字id=" & CInt(DataGridView1程序设置_关键字.CurrentRow.Cells(3).Value.ToString)) = True Then
                    BlogToolUi.SettingsLoader.LoadKeywords()
                End If
            End If
        Catch ex As Exception
            AppSettings.AppHelpers.LogError(ex.Message & "在Form1.vb中的ToolStripMenuItem19_Click" & ex.StackTrace)
        End Try
    End Sub

    ''' <summary>
    ''' After the Yes/No prompt, removes every row of 关键字, still gated on the current row having a
    ''' non-empty id.
    ''' </summary>
    Private Sub ConfirmDeleteKeyword(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem20.Click
        Try
            If MsgBox("您确定要全部删除吗？", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "温馨提示") = MsgBoxResult.Yes Then
                If DataGridView1程序设置_关键字.CurrentRow.Cells(3).Value.ToString <> "" Then
                    If DataAccess.DatabaseHelper.删除(" from 关键字") = True Then
                        BlogToolUi.SettingsLoader.LoadKeywords()
                    End If
                End If
            End If
        Catch ex As Exception
            AppSettings.AppHelpers.LogError(ex.Message & "在Form1.vb中的ToolStripMenuItem20_Click" & ex.StackTrace)
        End Try
    End Sub


#End Region


End Class
