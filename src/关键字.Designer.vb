<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 关键字
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(关键字))
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox1关键字 = New System.Windows.Forms.TextBox
        Me.Button1确定保存 = New System.Windows.Forms.Button
        Me.Button2关闭窗口 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(29, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "关键字:"
        '
        'TextBox1关键字
        '
        Me.TextBox1关键字.Location = New System.Drawing.Point(93, 37)
        Me.TextBox1关键字.Name = "TextBox1关键字"
        Me.TextBox1关键字.Size = New System.Drawing.Size(222, 21)
        Me.TextBox1关键字.TabIndex = 1
        '
        'Button1确定保存
        '
        Me.Button1确定保存.BackColor = System.Drawing.Color.Transparent
        Me.Button1确定保存.Location = New System.Drawing.Point(106, 88)
        Me.Button1确定保存.Name = "Button1确定保存"
        Me.Button1确定保存.Size = New System.Drawing.Size(75, 23)
        Me.Button1确定保存.TabIndex = 2
        Me.Button1确定保存.Text = "确定保存"
        Me.Button1确定保存.UseVisualStyleBackColor = False
        '
        'Button2关闭窗口
        '
        Me.Button2关闭窗口.BackColor = System.Drawing.Color.Transparent
        Me.Button2关闭窗口.Location = New System.Drawing.Point(225, 88)
        Me.Button2关闭窗口.Name = "Button2关闭窗口"
        Me.Button2关闭窗口.Size = New System.Drawing.Size(75, 23)
        Me.Button2关闭窗口.TabIndex = 3
        Me.Button2关闭窗口.Text = "关闭窗口"
        Me.Button2关闭窗口.UseVisualStyleBackColor = False
        '
        '关键字
        '
        Me.BackgroundImage = CType(Global.ImageResources.ImageResources.mfc70u(), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(337, 140)
        Me.Controls.Add(Me.Button2关闭窗口)
        Me.Controls.Add(Me.Button1确定保存)
        Me.Controls.Add(Me.TextBox1关键字)
        Me.Controls.Add(Me.Label1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "关键字"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "设置关键字"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1关键字 As System.Windows.Forms.TextBox
    Friend WithEvents Button1确定保存 As System.Windows.Forms.Button
    Friend WithEvents Button2关闭窗口 As System.Windows.Forms.Button
End Class
