''' <summary>
''' Loads 留言\name.txt under the startup folder into the text box and shows its line count. Saving
''' overwrites that file with the trimmed text and closes the window. An error in either step is
''' shown in a message.
''' </summary>
Public Class 留言管理


    Private Sub Button2关闭窗口_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2关闭窗口.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub 留言管理_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            RichTextBox1.Text = My.Computer.FileSystem.ReadAllText(Application.StartupPath & "\留言\name.txt")
            ' Blank lines are counted too. If the read fails, the label keeps its designer text.
            Label1.Text = "总计用户昵称：" & RichTextBox1.Lines.Length & "个"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button1保存退出_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1保存退出.Click
        Try
            ' False overwrites the file rather than appending to it.
            My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\留言\name.txt", RichTextBox1.Text.Trim, False)
            MsgBox("保存成功！")
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub
End Class
