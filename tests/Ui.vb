Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs the tests' form work on one STA thread, answers the message boxes that open there, and
''' drives the dialogs a handler opens.
''' </summary>
Public Module Ui
    Private ReadOnly 队列 As New BlockingCollection(Of Action)
    ''' <summary>The texts of the message boxes answered so far.</summary>
    Public ReadOnly 消息 As New List(Of String)
    ''' <summary>Answers for the next message boxes; OK when empty.</summary>
    Public ReadOnly 回答 As New Queue(Of DialogResult)
    ''' <summary>What to do with the next dialog of each type; it is closed afterwards if still open.</summary>
    Public ReadOnly 对话框 As New Dictionary(Of Type, Action(Of Form))
    ''' <summary>Texts typed into the next InputBoxes, which are then confirmed.</summary>
    Public ReadOnly 输入 As New Queue(Of String)
    Private 对话框错误 As Exception

    Sub New()
        Dim t As New Thread(AddressOf 循环)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
    End Sub

    Private Sub 循环()
        Dim 计时器 As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler 计时器.Tick, AddressOf 应答
        计时器.Start()
        For Each a As Action In 队列.GetConsumingEnumerable()
            a()
        Next
    End Sub

    Private Sub 应答(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            ' The program does not dispose its dialogs; Mono's finalizer of an undisposed form fails
            ' when the test domain unloads, and that of a WebBrowser stops the browsers of a new main
            ' window.
            If f.Modal Then 不终结(f)
            If f.GetType().Name = "MessageBoxForm" Then
                消息.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = If(回答.Count > 0, 回答.Dequeue(), DialogResult.OK)
            ElseIf f.Modal AndAlso f.GetType() Is GetType(Form) AndAlso 输入.Count > 0 Then
                f.Controls.OfType(Of TextBox)().First().Text = 输入.Dequeue()
                CType(f.AcceptButton, Button).PerformClick()
            ElseIf f.Modal AndAlso 对话框.ContainsKey(f.GetType()) Then
                Dim 动作 As Action(Of Form) = 对话框(f.GetType())
                对话框.Remove(f.GetType())
                ' Run from the message queue, so this timer ticks again for the boxes it opens.
                f.BeginInvoke(Sub()
                                  Try
                                      动作(f)
                                  Catch ex As Exception
                                      对话框错误 = ex
                                  End Try
                                  If Not f.IsDisposed AndAlso f.Visible Then f.Close()
                              End Sub)
            End If
        Next
    End Sub

    Private Sub 不终结(ByVal 控件 As Control)
        GC.SuppressFinalize(控件)
        For Each 子控件 As Control In 控件.Controls
            不终结(子控件)
        Next
    End Sub

    ''' <summary>Runs the action on the UI thread and hands back its failure.</summary>
    Public Sub Run(ByVal action As Action)
        Dim 错误 As Exception = Nothing
        Using 完成 As New ManualResetEventSlim
            队列.Add(Sub()
                         Try
                             消息.Clear()
                             对话框错误 = Nothing
                             action()
                             If 对话框错误 IsNot Nothing Then Throw 对话框错误
                         Catch ex As Exception
                             错误 = ex
                         End Try
                         完成.Set()
                     End Sub)
            完成.Wait()
        End Using
        If 错误 IsNot Nothing Then Throw New TargetInvocationException(错误)
    End Sub

    ''' <summary>The program's main window, the default Form1, shown.</summary>
    Public Function 主窗口() As Form1
        Dim f As Form1 = 淘宝客新浪博客群建器.My.MyProject.Forms.Form1
        If Not f.Visible Then f.Show()
        Return f
    End Function

    ''' <summary>Lets a timer or a deferred call of a form run.</summary>
    Public Sub 等待(ByVal 毫秒 As Integer)
        Dim 结束 As DateTime = DateTime.Now.AddMilliseconds(毫秒)
        While DateTime.Now < 结束
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>The addresses the browser stand-in was given since the log was last emptied.</summary>
    Public Function 浏览器地址() As String()
        Dim 文件 As String = Environment.GetEnvironmentVariable("BROWSER_LOG")
        For i As Integer = 1 To 50
            If File.Exists(文件) Then Exit For
            等待(100)
        Next
        等待(200)
        Dim 地址 As String() = File.ReadAllLines(文件)
        File.Delete(文件)
        Return 地址
    End Function

    ''' <summary>Clicks a control that has no PerformClick, as a user's click does.</summary>
    Public Sub 单击(ByVal 控件 As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(控件, {EventArgs.Empty})
    End Sub

    ''' <summary>Calls a private handler of a form as its event would.</summary>
    Public Sub 触发(ByVal 窗体 As Object, ByVal 处理程序 As String, Optional ByVal e As EventArgs = Nothing)
        窗体.GetType().GetMethod(处理程序, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(窗体, New Object() {Nothing, If(e, EventArgs.Empty)})
    End Sub
End Module

''' <summary>
''' The test database: emptied and seeded with the one settings row before each test that uses it.
''' </summary>
Public Module Db
    Public Sub 清空()
        For Each 表 As String In {"分类", "帐号信息表", "产品列表", "连接的关键字", "关键字", "最后的", "postlist", "postinfo", "DW_博主", "DW_历史记录", "日志"}
            DataAccess.DatabaseHelper.ExecuteSql("delete from " & 表)
        Next
        DataAccess.DatabaseHelper.ExecuteSql("insert into 最后的(统计代码,博客的头部,博客的尾部) values('统计代码一','头部一','尾部一')")
    End Sub

    Public Function 行(ByVal sql As String) As DataTable
        Return DataAccess.DatabaseHelper.GetDataTable(sql)
    End Function

    Public Function 值(ByVal sql As String) As String
        Return Convert.ToString(DataAccess.DatabaseHelper.ExecuteScalar(sql))
    End Function
End Module
