<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 从淘宝导入
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1搜索词 = New System.Windows.Forms.TextBox()
        Me.Button1导入 = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button2关闭窗口 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "搜索词:"
        '
        'TextBox1搜索词
        '
        Me.TextBox1搜索词.Location = New System.Drawing.Point(70, 14)
        Me.TextBox1搜索词.Name = "TextBox1搜索词"
        Me.TextBox1搜索词.Size = New System.Drawing.Size(200, 21)
        Me.TextBox1搜索词.TabIndex = 1
        '
        'Button1导入
        '
        Me.Button1导入.Location = New System.Drawing.Point(280, 13)
        Me.Button1导入.Name = "Button1导入"
        Me.Button1导入.Size = New System.Drawing.Size(75, 23)
        Me.Button1导入.TabIndex = 2
        Me.Button1导入.Text = "开始导入"
        '
        'ListBox1
        '
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(14, 44)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(341, 184)
        Me.ListBox1.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 240)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 4
        '
        'Button2关闭窗口
        '
        Me.Button2关闭窗口.Location = New System.Drawing.Point(280, 235)
        Me.Button2关闭窗口.Name = "Button2关闭窗口"
        Me.Button2关闭窗口.Size = New System.Drawing.Size(75, 23)
        Me.Button2关闭窗口.TabIndex = 5
        Me.Button2关闭窗口.Text = "关闭窗口"
        '
        '从淘宝导入
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(370, 270)
        Me.Controls.Add(Me.Button2关闭窗口)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Button1导入)
        Me.Controls.Add(Me.TextBox1搜索词)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "从淘宝导入"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "从淘宝导入"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1搜索词 As System.Windows.Forms.TextBox
    Friend WithEvents Button1导入 As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button2关闭窗口 As System.Windows.Forms.Button
End Class
