<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 添加帐号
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(添加帐号))
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox1帐号名称 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox1帐号密码 = New System.Windows.Forms.TextBox
        Me.ComboBox1属于博客 = New System.Windows.Forms.ComboBox
        Me.ComboBox1帐号分类 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button1确定添加 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox1博客地址 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(21, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "帐号名称:"
        '
        'TextBox1帐号名称
        '
        Me.TextBox1帐号名称.Location = New System.Drawing.Point(86, 25)
        Me.TextBox1帐号名称.Name = "TextBox1帐号名称"
        Me.TextBox1帐号名称.Size = New System.Drawing.Size(329, 21)
        Me.TextBox1帐号名称.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(21, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "帐号密码:"
        '
        'TextBox1帐号密码
        '
        Me.TextBox1帐号密码.Location = New System.Drawing.Point(86, 57)
        Me.TextBox1帐号密码.Name = "TextBox1帐号密码"
        Me.TextBox1帐号密码.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox1帐号密码.Size = New System.Drawing.Size(329, 21)
        Me.TextBox1帐号密码.TabIndex = 3
        '
        'ComboBox1属于博客
        '
        Me.ComboBox1属于博客.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1属于博客.FormattingEnabled = True
        Me.ComboBox1属于博客.Items.AddRange(New Object() {"sina新浪"})
        Me.ComboBox1属于博客.Location = New System.Drawing.Point(86, 119)
        Me.ComboBox1属于博客.Name = "ComboBox1属于博客"
        Me.ComboBox1属于博客.Size = New System.Drawing.Size(329, 20)
        Me.ComboBox1属于博客.TabIndex = 4
        '
        'ComboBox1帐号分类
        '
        Me.ComboBox1帐号分类.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1帐号分类.FormattingEnabled = True
        Me.ComboBox1帐号分类.Location = New System.Drawing.Point(86, 145)
        Me.ComboBox1帐号分类.Name = "ComboBox1帐号分类"
        Me.ComboBox1帐号分类.Size = New System.Drawing.Size(329, 20)
        Me.ComboBox1帐号分类.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(21, 148)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 12)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "帐号分类:"
        '
        'Button1确定添加
        '
        Me.Button1确定添加.BackColor = System.Drawing.Color.Transparent
        Me.Button1确定添加.Location = New System.Drawing.Point(131, 184)
        Me.Button1确定添加.Name = "Button1确定添加"
        Me.Button1确定添加.Size = New System.Drawing.Size(75, 23)
        Me.Button1确定添加.TabIndex = 7
        Me.Button1确定添加.Text = "确定添加"
        Me.Button1确定添加.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.Location = New System.Drawing.Point(293, 184)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "取消"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(21, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 12)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "博客地址:"
        '
        'TextBox1博客地址
        '
        Me.TextBox1博客地址.Location = New System.Drawing.Point(86, 90)
        Me.TextBox1博客地址.Name = "TextBox1博客地址"
        Me.TextBox1博客地址.Size = New System.Drawing.Size(329, 21)
        Me.TextBox1博客地址.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(21, 122)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 12)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "属于博客:"
        '
        '添加帐号
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.淘宝客新浪博客群建器.My.Resources.Resources.LOGIN配置窗口
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(455, 219)
        Me.Controls.Add(Me.TextBox1博客地址)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1确定添加)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ComboBox1帐号分类)
        Me.Controls.Add(Me.ComboBox1属于博客)
        Me.Controls.Add(Me.TextBox1帐号密码)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox1帐号名称)
        Me.Controls.Add(Me.Label1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "添加帐号"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "添加帐号"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1帐号名称 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1帐号密码 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1属于博客 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1帐号分类 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button1确定添加 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox1博客地址 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
