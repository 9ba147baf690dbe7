Imports 淘宝客新浪博客群建器
''' <summary>
''' Window that loads a text file from the program's startup folder into RichTextBox1, shows its
''' line count in Label1, and on save overwrites that file with the edited text before closing.
''' </summary>
Public Class 管理伪原创
    ''' <summary>
    ''' Any exception from closing is swallowed, so this click never shows an error.
    ''' </summary>
    Private Sub Button2关闭窗口_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2关闭窗口.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' If the write throws, its message is shown and the window stays open with the edits still in
    ''' the box.
    ''' </summary>
    Private Sub Button1保存退出_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1保存退出.Click
        Try
            ' Passing False replaces the whole file instead of appending, and Trim drops leading
            ' and trailing blank lines. Load reads DecryptPayloadString(121496) while this writes
            ' DecryptPayloadString(121454), so saved edits come back on the next load only when
            ' both give the same path.
            My.Computer.FileSystem.WriteAllText(Application.StartupPath & NativeLoading.PayloadLoader.DecryptPayloadString(121454), Me.RichTextBox1.Text.Trim, False)
            MsgBox(NativeLoading.PayloadLoader.DecryptPayloadString(121484))
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A missing or unreadable file lands in the empty catch, leaving the box empty and Label1
    ''' showing its designer text.
    ''' </summary>
    Private Sub 管理伪原创_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.RichTextBox1.Text = My.Computer.FileSystem.ReadAllText(Application.StartupPath & NativeLoading.PayloadLoader.DecryptPayloadString(121496))
            ' Label1 joins two fixed strings around the number of lines; an empty file gives a
            ' count of 0.
            Me.Label1.Text = NativeLoading.PayloadLoader.DecryptPayloadString(121526) & Me.RichTextBox1.Lines.Length & NativeLoading.PayloadLoader.DecryptPayloadString(121536)
        Catch ex As Exception

        End Try

    End Sub
End Class

Namespace Global.BlogToolUi
''' <summary>
''' These loaders query through DatabaseHelper and write straight into the 程序设置 tab of the
''' default Form1, so they act on whatever instance My.Forms currently holds.
''' </summary>
Module SettingsLoader
    Public Sub LoadStatsCodeSettings()
        Dim dt As DataTable = DataAccess.DatabaseHelper.GetDataTable(NativeLoading.PayloadLoader.DecryptPayloadString(120882))
        ' Only the first row is read; with no rows the three text boxes keep whatever text they
        ' already had.
        If dt.Rows.Count > 0 Then
            My.Forms.Form1.TextBox1程序设置_统计代码.Text = dt.Rows(0)(NativeLoading.PayloadLoader.DecryptPayloadString(120934)).ToString
            My.Forms.Form1.TextBox1程序设置_自定义博文头部.Text = dt.Rows(0)(NativeLoading.PayloadLoader.DecryptPayloadString(120946)).ToString
            My.Forms.Form1.TextBox4程序设置_自定义尾部.Text = dt.Rows(0)(NativeLoading.PayloadLoader.DecryptPayloadString(120960)).ToString
        End If
    End Sub
    Public Sub LoadConnectionKeywords()
        ' Unbinding first means an empty result leaves the grid blank instead of showing stale
        ' rows; columns are mapped by DataPropertyName before the table is bound.
        My.Forms.Form1.DataGridView1程序配置_连接关键字.DataSource = Nothing
        Dim dt As DataTable = DataAccess.DatabaseHelper.GetDataTable(NativeLoading.PayloadLoader.DecryptPayloadString(120974))
        If dt.Rows.Count > 0 Then
            My.Forms.Form1.Column1程序设置_连接关键字_id.DataPropertyName = NativeLoading.PayloadLoader.DecryptPayloadString(121024)
            My.Forms.Form1.Column1程序设置_连接关键字_关键字.DataPropertyName = NativeLoading.PayloadLoader.DecryptPayloadString(121032)
            My.Forms.Form1.Column1程序设置_连接关键字_地址.DataPropertyName = NativeLoading.PayloadLoader.DecryptPayloadString(121040)
            My.Forms.Form1.Column1程序设置_连接关键字_使用次数.DataPropertyName = NativeLoading.PayloadLoader.DecryptPayloadString(121048)
            My.Forms.Form1.DataGridView1程序配置_连接关键字.DataSource = dt
        End If
    End Sub
    Public Sub LoadKeywords()
        ' Same order as the link keywords: unbind, query, map columns, then bind only when rows
        ' exist.
        My.Forms.Form1.DataGridView1程序设置_关键字.DataSource = Nothing
        Dim dt As DataTable = DataAccess.DatabaseHelper.GetDataTable(NativeLoading.PayloadLoader.DecryptPayloadString(121060))
        If dt.Rows.Count > 0 Then
            My.Forms.Form1.Column1程序设置_关键字_id.DataPropertyName = NativeLoading.PayloadLoader.DecryptPayloadString(121106)
            My.Forms.Form1.Column1程序设置_关键字_关键字.DataPropertyName = NativeLoading.PayloadLoader.DecryptPayloadString(121114)
            My.Forms.Form1.Column1程序设置_关键字_使用次数.DataPropertyName = NativeLoading.PayloadLoader.DecryptPayloadString(121122)
            My.Forms.Form1.DataGridView1程序设置_关键字.DataSource = dt
        End If
    End Sub
    Public Sub LoadProducts()
        My.Forms.Form1.DataGridView1程序设置_产品管理.DataSource = Nothing
        Dim dt As DataTable = DataAccess.DatabaseHelper.GetTable(NativeLoading.PayloadLoader.DecryptPayloadString(121134))
        If dt.Rows.Count > 0 Then
            My.Forms.Form1.Column1程序设置_产品管理_id.DataPropertyName = NativeLoading.PayloadLoader.DecryptPayloadString(121208)
            My.Forms.Form1.Column1程序设置_产品管理_名称.DataPropertyName = NativeLoading.PayloadLoader.DecryptPayloadString(121216)
            My.Forms.Form1.Column1程序设置_产品管理_购买地址.DataPropertyName = NativeLoading.PayloadLoader.DecryptPayloadString(121228)
            My.Forms.Form1.Column1程序设置_产品管理_使用次数.DataPropertyName = NativeLoading.PayloadLoader.DecryptPayloadString(121240)
            My.Forms.Form1.Column1程序设置_产品管理_图片地址.DataPropertyName = NativeLoading.PayloadLoader.DecryptPayloadString(121252)
            My.Forms.Form1.DataGridView1程序设置_产品管理.DataSource = dt
        End If
    End Sub


End Module
End Namespace
