<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 添加产品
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(添加产品))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox1产品名称 = New System.Windows.Forms.TextBox
        Me.TextBox2单价 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox3优惠单价 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox4产品图片地址 = New System.Windows.Forms.TextBox
        Me.Button1确定添加 = New System.Windows.Forms.Button
        Me.Button2关闭窗口 = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox1产品购买地址 = New System.Windows.Forms.TextBox
        Me.Button1重置 = New System.Windows.Forms.Button
        Me.PictureBox1修改产品图片 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox1修改产品图片, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(36, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "产品名称："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(36, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "当前价格："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(36, 108)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "优惠价格："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(12, 146)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "产品图片地址："
        '
        'TextBox1产品名称
        '
        Me.TextBox1产品名称.Location = New System.Drawing.Point(95, 29)
        Me.TextBox1产品名称.Name = "TextBox1产品名称"
        Me.TextBox1产品名称.Size = New System.Drawing.Size(355, 21)
        Me.TextBox1产品名称.TabIndex = 1
        '
        'TextBox2单价
        '
        Me.TextBox2单价.Location = New System.Drawing.Point(119, 66)
        Me.TextBox2单价.Name = "TextBox2单价"
        Me.TextBox2单价.Size = New System.Drawing.Size(77, 21)
        Me.TextBox2单价.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(202, 69)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 12)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "元"
        '
        'TextBox3优惠单价
        '
        Me.TextBox3优惠单价.Location = New System.Drawing.Point(119, 103)
        Me.TextBox3优惠单价.Name = "TextBox3优惠单价"
        Me.TextBox3优惠单价.Size = New System.Drawing.Size(77, 21)
        Me.TextBox3优惠单价.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(202, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 12)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "元"
        '
        'TextBox4产品图片地址
        '
        Me.TextBox4产品图片地址.Location = New System.Drawing.Point(95, 144)
        Me.TextBox4产品图片地址.Multiline = True
        Me.TextBox4产品图片地址.Name = "TextBox4产品图片地址"
        Me.TextBox4产品图片地址.Size = New System.Drawing.Size(355, 48)
        Me.TextBox4产品图片地址.TabIndex = 4
        '
        'Button1确定添加
        '
        Me.Button1确定添加.BackColor = System.Drawing.Color.Transparent
        Me.Button1确定添加.Location = New System.Drawing.Point(144, 281)
        Me.Button1确定添加.Name = "Button1确定添加"
        Me.Button1确定添加.Size = New System.Drawing.Size(75, 23)
        Me.Button1确定添加.TabIndex = 4
        Me.Button1确定添加.Text = "确定添加"
        Me.Button1确定添加.UseVisualStyleBackColor = False
        '
        'Button2关闭窗口
        '
        Me.Button2关闭窗口.BackColor = System.Drawing.Color.Transparent
        Me.Button2关闭窗口.Location = New System.Drawing.Point(307, 281)
        Me.Button2关闭窗口.Name = "Button2关闭窗口"
        Me.Button2关闭窗口.Size = New System.Drawing.Size(75, 23)
        Me.Button2关闭窗口.TabIndex = 5
        Me.Button2关闭窗口.Text = "关闭窗口"
        Me.Button2关闭窗口.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(12, 201)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "产品购买地址："
        '
        'TextBox1产品购买地址
        '
        Me.TextBox1产品购买地址.Location = New System.Drawing.Point(95, 198)
        Me.TextBox1产品购买地址.Multiline = True
        Me.TextBox1产品购买地址.Name = "TextBox1产品购买地址"
        Me.TextBox1产品购买地址.Size = New System.Drawing.Size(355, 64)
        Me.TextBox1产品购买地址.TabIndex = 5
        '
        'Button1重置
        '
        Me.Button1重置.BackColor = System.Drawing.Color.Transparent
        Me.Button1重置.Location = New System.Drawing.Point(226, 281)
        Me.Button1重置.Name = "Button1重置"
        Me.Button1重置.Size = New System.Drawing.Size(75, 23)
        Me.Button1重置.TabIndex = 6
        Me.Button1重置.Text = "重置"
        Me.Button1重置.UseVisualStyleBackColor = False
        '
        'PictureBox1修改产品图片
        '
        Me.PictureBox1修改产品图片.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1修改产品图片.Location = New System.Drawing.Point(226, 56)
        Me.PictureBox1修改产品图片.Name = "PictureBox1修改产品图片"
        Me.PictureBox1修改产品图片.Size = New System.Drawing.Size(98, 82)
        Me.PictureBox1修改产品图片.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1修改产品图片.TabIndex = 7
        Me.PictureBox1修改产品图片.TabStop = False
        Me.PictureBox1修改产品图片.WaitOnLoad = True
        '
        '添加产品
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.ImageResources.ImageResources.bg239
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(483, 313)
        Me.Controls.Add(Me.PictureBox1修改产品图片)
        Me.Controls.Add(Me.Button1重置)
        Me.Controls.Add(Me.Button2关闭窗口)
        Me.Controls.Add(Me.Button1确定添加)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBox3优惠单价)
        Me.Controls.Add(Me.TextBox2单价)
        Me.Controls.Add(Me.TextBox1产品购买地址)
        Me.Controls.Add(Me.TextBox4产品图片地址)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBox1产品名称)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "添加产品"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "添加产品"
        CType(Me.PictureBox1修改产品图片, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox1产品名称 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2单价 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox3优惠单价 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox4产品图片地址 As System.Windows.Forms.TextBox
    Friend WithEvents Button1确定添加 As System.Windows.Forms.Button
    Friend WithEvents Button2关闭窗口 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox1产品购买地址 As System.Windows.Forms.TextBox
    Friend WithEvents Button1重置 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1修改产品图片 As System.Windows.Forms.PictureBox
End Class
