''' <summary>
''' Confirming copies the trimmed account and password into the shared AppSettings.AppHelpers fields
''' and closes. Cancelling closes without touching them. Empty input is stored as it is.
''' </summary>
Public Class 漫游登录


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1确定登录_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1确定登录.Click
        Try
            AppSettings.AppHelpers.账号 = TextBox1.Text.Trim
            AppSettings.AppHelpers.密码 = TextBox2.Text.Trim
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
End Class
