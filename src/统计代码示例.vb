Public Class 统计代码示例

    ''' <summary>
    ''' Closes the window; the form only shows the static example picture.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
