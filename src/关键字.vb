''' <summary>
''' Callers set 是否修改, _keywordText and 关键字id before the form is first shown, because Load reads them
''' only once.
''' </summary>
Public Class 关键字
    Public 是否修改 As Boolean = False
    Public _keywordText As String = ""
    Public 关键字id As Integer = 0
    Private Sub 关键字_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If 是否修改 Then
            TextBox1关键字.Text = _keywordText
        End If
    End Sub

    Private Sub Button2关闭窗口_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2关闭窗口.Click
        Me.Close()
    End Sub

    Private Sub Button1确定保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1确定保存.Click
        Try
            ' Whitespace-only input counts as empty, and focus goes back to the box for another
            ' try.
            If (TextBox1关键字.Text.Trim = "") Then
                MsgBox("关键字不能为空")
                TextBox1关键字.Focus()
                Exit Sub
            End If
            If Not 是否修改 Then
                DataAccess.DatabaseHelper.日志("请注意,点击““创建””按钮之后,关键字[" + TextBox1关键字.Text.Trim + "]将被创建,并且检测当前电脑上的插件状态,如果程序报毒,请退出程序,添加程序信任之后再重新打开程序运行,此时已运行的程序将处于无效状态")
                ' The writer receives the text box itself, not a string, so the box must still
                ' hold the keyword here; it is cleared only after the write, and the dialog stays
                ' open for the next entry.
                AppSettings.AppHelpers.保存关键字("file", TextBox1关键字)
                TextBox1关键字.Text = ""
            Else
                ' Edit mode logs and closes without clearing the box.
                DataAccess.DatabaseHelper.日志("请注意,点击““修改””按钮之后,关键字[" + TextBox1关键字.Text.Trim + "]将被修改,修改ID为[" + CStr(关键字id))
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub TextBox1关键字_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1关键字.KeyPress
        Try
            If e.KeyChar = ChrW(Keys.Enter) Then
                ' Passing Nothing works because the click handler never reads sender or e.
                Button1确定保存_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
        End Try

    End Sub
End Class
