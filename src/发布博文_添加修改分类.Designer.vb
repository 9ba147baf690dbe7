<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 发布博文_添加修改分类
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(发布博文_添加修改分类))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox1所属分类 = New System.Windows.Forms.ComboBox()
        Me.Button1确定 = New System.Windows.Forms.Button()
        Me.Button1关闭窗口 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(38, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "分类名称："
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(109, 30)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(190, 21)
        Me.TextBox1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(38, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "所属分类："
        '
        'ComboBox1所属分类
        '
        Me.ComboBox1所属分类.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1所属分类.FormattingEnabled = True
        Me.ComboBox1所属分类.Location = New System.Drawing.Point(109, 63)
        Me.ComboBox1所属分类.Name = "ComboBox1所属分类"
        Me.ComboBox1所属分类.Size = New System.Drawing.Size(190, 20)
        Me.ComboBox1所属分类.TabIndex = 3
        '
        'Button1确定
        '
        Me.Button1确定.BackColor = System.Drawing.Color.Transparent
        Me.Button1确定.Location = New System.Drawing.Point(120, 106)
        Me.Button1确定.Name = "Button1确定"
        Me.Button1确定.Size = New System.Drawing.Size(75, 23)
        Me.Button1确定.TabIndex = 4
        Me.Button1确定.Text = "确定"
        Me.Button1确定.UseVisualStyleBackColor = False
        '
        'Button1关闭窗口
        '
        Me.Button1关闭窗口.BackColor = System.Drawing.Color.Transparent
        Me.Button1关闭窗口.Location = New System.Drawing.Point(214, 106)
        Me.Button1关闭窗口.Name = "Button1关闭窗口"
        Me.Button1关闭窗口.Size = New System.Drawing.Size(75, 23)
        Me.Button1关闭窗口.TabIndex = 5
        Me.Button1关闭窗口.Text = "关闭窗口"
        Me.Button1关闭窗口.UseVisualStyleBackColor = False
        '
        '发布博文_添加修改分类
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.淘宝客新浪博客群建器.My.Resources.Resources.批量发布视频发布器_40
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(400, 155)
        Me.Controls.Add(Me.Button1关闭窗口)
        Me.Controls.Add(Me.Button1确定)
        Me.Controls.Add(Me.ComboBox1所属分类)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "发布博文_添加修改分类"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "发布博文_添加分类"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1所属分类 As System.Windows.Forms.ComboBox
    Friend WithEvents Button1确定 As System.Windows.Forms.Button
    Friend WithEvents Button1关闭窗口 As System.Windows.Forms.Button
End Class
