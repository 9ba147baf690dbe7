<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 添加博文
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(添加博文))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1标题 = New System.Windows.Forms.TextBox()
        Me.ComboBox1分类 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox2tag = New System.Windows.Forms.TextBox()
        Me.Button1获取标题Tag = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button2确定保存 = New System.Windows.Forms.Button()
        Me.Button3关闭窗口 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Timertag = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2清空内容 = New System.Windows.Forms.Timer(Me.components)
        Me.HtmlEditor1 = New Sonic.HtmlEditor.HtmlEditor()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox1调用关键字 = New System.Windows.Forms.TextBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(34, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "标题："
        '
        'TextBox1标题
        '
        Me.TextBox1标题.Location = New System.Drawing.Point(75, 6)
        Me.TextBox1标题.Name = "TextBox1标题"
        Me.TextBox1标题.Size = New System.Drawing.Size(415, 21)
        Me.TextBox1标题.TabIndex = 1
        '
        'ComboBox1分类
        '
        Me.ComboBox1分类.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1分类.FormattingEnabled = True
        Me.ComboBox1分类.Location = New System.Drawing.Point(75, 33)
        Me.ComboBox1分类.Name = "ComboBox1分类"
        Me.ComboBox1分类.Size = New System.Drawing.Size(415, 20)
        Me.ComboBox1分类.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(40, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "tag："
        '
        'TextBox2tag
        '
        Me.TextBox2tag.Location = New System.Drawing.Point(75, 59)
        Me.TextBox2tag.Name = "TextBox2tag"
        Me.TextBox2tag.Size = New System.Drawing.Size(319, 21)
        Me.TextBox2tag.TabIndex = 2
        '
        'Button1获取标题Tag
        '
        Me.Button1获取标题Tag.BackColor = System.Drawing.Color.Transparent
        Me.Button1获取标题Tag.Location = New System.Drawing.Point(400, 59)
        Me.Button1获取标题Tag.Name = "Button1获取标题Tag"
        Me.Button1获取标题Tag.Size = New System.Drawing.Size(75, 23)
        Me.Button1获取标题Tag.TabIndex = 5
        Me.Button1获取标题Tag.Text = "自动获取"
        Me.Button1获取标题Tag.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(10, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 12)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "所属分类："
        '
        'Button2确定保存
        '
        Me.Button2确定保存.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button2确定保存.BackColor = System.Drawing.Color.Transparent
        Me.Button2确定保存.Location = New System.Drawing.Point(348, 467)
        Me.Button2确定保存.Name = "Button2确定保存"
        Me.Button2确定保存.Size = New System.Drawing.Size(75, 23)
        Me.Button2确定保存.TabIndex = 7
        Me.Button2确定保存.Text = "确定保存"
        Me.Button2确定保存.UseVisualStyleBackColor = False
        '
        'Button3关闭窗口
        '
        Me.Button3关闭窗口.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button3关闭窗口.BackColor = System.Drawing.Color.Transparent
        Me.Button3关闭窗口.Location = New System.Drawing.Point(458, 467)
        Me.Button3关闭窗口.Name = "Button3关闭窗口"
        Me.Button3关闭窗口.Size = New System.Drawing.Size(75, 23)
        Me.Button3关闭窗口.TabIndex = 8
        Me.Button3关闭窗口.Text = "关闭窗口"
        Me.Button3关闭窗口.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(481, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(155, 12)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "例如：%E5%A5%B3%E8%A3%85"
        '
        'Timer1
        '
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.ImageResources.ImageResources.loading
        Me.PictureBox1.Location = New System.Drawing.Point(372, 59)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(22, 24)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 11
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'Timertag
        '
        '
        'Timer2清空内容
        '
        '
        'HtmlEditor1
        '
        Me.HtmlEditor1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HtmlEditor1.BackColor = System.Drawing.Color.Transparent
        Me.HtmlEditor1.BodyInnerText = Nothing
        Me.HtmlEditor1.HTML = resources.GetString("HtmlEditor1.HTML")
        Me.HtmlEditor1.Location = New System.Drawing.Point(12, 89)
        Me.HtmlEditor1.Name = "HtmlEditor1"
        Me.HtmlEditor1.ShowToolBar = True
        Me.HtmlEditor1.Size = New System.Drawing.Size(800, 372)
        Me.HtmlEditor1.TabIndex = 12
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = Global.ImageResources.ImageResources.help
        Me.PictureBox2.Location = New System.Drawing.Point(660, 92)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(25, 21)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 13
        Me.PictureBox2.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(496, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 12)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "调用关键字："
        '
        'TextBox1调用关键字
        '
        Me.TextBox1调用关键字.Location = New System.Drawing.Point(573, 6)
        Me.TextBox1调用关键字.Name = "TextBox1调用关键字"
        Me.TextBox1调用关键字.Size = New System.Drawing.Size(140, 21)
        Me.TextBox1调用关键字.TabIndex = 15
        '
        '添加博文
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.ImageResources.ImageResources.body_bg
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(824, 502)
        Me.Controls.Add(Me.TextBox1调用关键字)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.HtmlEditor1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button3关闭窗口)
        Me.Controls.Add(Me.Button2确定保存)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button1获取标题Tag)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ComboBox1分类)
        Me.Controls.Add(Me.TextBox2tag)
        Me.Controls.Add(Me.TextBox1标题)
        Me.Controls.Add(Me.Label1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "添加博文"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "添加博文"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1标题 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1分类 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox2tag As System.Windows.Forms.TextBox
    Friend WithEvents Button1获取标题Tag As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button2确定保存 As System.Windows.Forms.Button
    Friend WithEvents Button3关闭窗口 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Timertag As System.Windows.Forms.Timer
    Friend WithEvents Timer2清空内容 As System.Windows.Forms.Timer
    Friend WithEvents HtmlEditor1 As Sonic.HtmlEditor.HtmlEditor
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox1调用关键字 As System.Windows.Forms.TextBox
End Class
