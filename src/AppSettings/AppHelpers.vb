Imports System.IO

Namespace Global.AppSettings
''' <summary>
''' State and small helpers shared by the forms: the paging counters, the roaming login, the
''' category lists, messages and the error log.
''' </summary>
Module AppHelpers

    ''' <summary>
    ''' A combo entry that shows its text and carries the 分类id as its value.
    ''' </summary>
    Public Class CategoryItem
        Private ReadOnly _text As String
        Public ReadOnly Value As String

        Public Sub New(ByVal text As String, ByVal value As String)
            _text = text
            Me.Value = value
        End Sub

        Public Function ZhuanhuanLeimuID() As String
            Return Value
        End Function

        Public Function 分类id() As String
            Return Value
        End Function

        Public Overrides Function ToString() As String
            Return _text
        End Function
    End Class

    ' Queued-post paging.
    Public CurrentPage As Integer = 1
    Public LastPage As Integer = 1
    ''' <summary>The where-clause part that filters postlist, empty for all posts.</summary>
    Public PostSource As String = ""
    ' History paging.
    Public PostPage As Integer = 1
    Public PostLastPage As Integer = 1
    Public SelectedGroupId As Integer = 0
    Public TotalPostCount As Integer = 0
    Public 页码单位 As Integer = 20

    Public 账号 As String = ""
    Public 密码 As String = ""

    Public ToolTip1 As New ToolTip

    ''' <summary>
    ''' The appSettings of App.config, read once: under Mono a later web request can leave them
    ''' unreadable.
    ''' </summary>
    Public ReadOnly 设置 As Specialized.NameValueCollection = Configuration.ConfigurationManager.AppSettings

    ''' <summary>
    ''' Fills the combo with the 分类 rows and selects the one whose id is given, else the first.
    ''' </summary>
    Public Sub LoadCategories(ByVal combo As ComboBox, ByVal 选中id As Integer)
        combo.Items.Clear()
        For Each dr As DataRow In DataAccess.DatabaseHelper.GetDataTable("select 分类id,分类名称 from 分类 order by 分类id").Rows
            combo.Items.Add(New CategoryItem(dr("分类名称").ToString, dr("分类id").ToString))
            If CInt(dr("分类id")) = 选中id Then combo.SelectedIndex = combo.Items.Count - 1
        Next
        If combo.SelectedIndex < 0 AndAlso combo.Items.Count > 0 Then combo.SelectedIndex = 0
    End Sub

    Public Sub 设置下拉(ByVal combo As ComboBox, ByVal 选中id As Integer)
        LoadCategories(combo, 选中id)
    End Sub

    ''' <summary>
    ''' The message box of the forms that import AppSettings: the same arguments as MsgBox.
    ''' </summary>
    Public Function msgbox(ByVal text As Object, Optional ByVal 样式 As MsgBoxStyle = MsgBoxStyle.OkOnly, Optional ByVal 标题 As Object = Nothing) As MsgBoxResult
        Return Interaction.MsgBox(text, 样式, 标题)
    End Function

    ''' <summary>
    ''' Appends a dated line to error.log beside the program.
    ''' </summary>
    Public Sub LogError(ByVal text As String)
        Try
            File.AppendAllText(Path.Combine(Application.StartupPath, "error.log"), Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & text & vbCrLf)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Shows the message as a balloon at the control.
    ''' </summary>
    Public Sub 提示更新(ByVal text As String, ByVal control As Control)
        ToolTip1.IsBalloon = True
        ToolTip1.SetToolTip(control, text)
        ToolTip1.Show(text, control, 1000)
    End Sub

    Public Sub 给出错误提示(ByVal text As String, ByVal control As Control)
        提示更新(text, control)
    End Sub

    ''' <summary>
    ''' The text between the first start marker and the end marker after it, "" when either is
    ''' missing.
    ''' </summary>
    Public Function Return_InnerContent(ByVal html As String, ByVal 开始 As String, ByVal 结束 As String, ByVal 模式 As Integer) As String
        Dim i As Integer = html.IndexOf(开始, StringComparison.OrdinalIgnoreCase)
        If i < 0 Then Return ""
        Dim j As Integer = html.IndexOf(结束, i + 开始.Length, StringComparison.OrdinalIgnoreCase)
        If j < 0 Then Return ""
        Return html.Substring(i + 开始.Length, j - i - 开始.Length)
    End Function

    Public Function TrimText(ByVal text As String) As String
        Return text.Trim()
    End Function

    ''' <summary>
    ''' The external browser's path, from App.config.
    ''' </summary>
    Public Function 浏览器位置bind() As String
        Return 设置("浏览器位置")
    End Function

    ''' <summary>
    ''' Saves the box's trimmed text as a new row of 关键字, which the keyword grid shows.
    ''' </summary>
    Public Sub 保存关键字(ByVal 类型 As String, ByVal box As TextBox)
        DataAccess.DatabaseHelper.Execute("insert into 关键字(名称) values(@名称)", "@名称", box.Text.Trim)
    End Sub

End Module
End Namespace
