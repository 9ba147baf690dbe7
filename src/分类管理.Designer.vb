<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 分类管理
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(分类管理))
        Me.Button1添加分类 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Column1分类id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1分类名称 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1帐号数量 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1文章数量 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1创建时间 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.添加分类ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.修改选中分类ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.删除选中分类ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Button2删除选中分类 = New System.Windows.Forms.Button
        Me.Button2修改选中分类 = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1添加分类
        '
        Me.Button1添加分类.BackColor = System.Drawing.Color.Transparent
        Me.Button1添加分类.Location = New System.Drawing.Point(12, 12)
        Me.Button1添加分类.Name = "Button1添加分类"
        Me.Button1添加分类.Size = New System.Drawing.Size(116, 23)
        Me.Button1添加分类.TabIndex = 0
        Me.Button1添加分类.Text = "添加一个新分类"
        Me.Button1添加分类.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.DataGridView1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 41)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(399, 281)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "已存在的分类↓"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1分类id, Me.Column1分类名称, Me.Column1帐号数量, Me.Column1文章数量, Me.Column1创建时间})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 17)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(393, 261)
        Me.DataGridView1.TabIndex = 0
        '
        'Column1分类id
        '
        Me.Column1分类id.HeaderText = "分类id"
        Me.Column1分类id.Name = "Column1分类id"
        Me.Column1分类id.ReadOnly = True
        Me.Column1分类id.Width = 30
        '
        'Column1分类名称
        '
        Me.Column1分类名称.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1分类名称.HeaderText = "分类名称"
        Me.Column1分类名称.Name = "Column1分类名称"
        Me.Column1分类名称.ReadOnly = True
        '
        'Column1帐号数量
        '
        Me.Column1帐号数量.HeaderText = "帐号数量"
        Me.Column1帐号数量.Name = "Column1帐号数量"
        Me.Column1帐号数量.ReadOnly = True
        Me.Column1帐号数量.Width = 80
        '
        'Column1文章数量
        '
        Me.Column1文章数量.HeaderText = "文章数量"
        Me.Column1文章数量.Name = "Column1文章数量"
        Me.Column1文章数量.ReadOnly = True
        Me.Column1文章数量.Width = 80
        '
        'Column1创建时间
        '
        DataGridViewCellStyle1.Format = "D"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.Column1创建时间.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column1创建时间.HeaderText = "创建时间"
        Me.Column1创建时间.Name = "Column1创建时间"
        Me.Column1创建时间.ReadOnly = True
        Me.Column1创建时间.Width = 80
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.添加分类ToolStripMenuItem, Me.修改选中分类ToolStripMenuItem, Me.删除选中分类ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(149, 70)
        '
        '添加分类ToolStripMenuItem
        '
        Me.添加分类ToolStripMenuItem.Image = CType(resources.GetObject("添加分类ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.添加分类ToolStripMenuItem.Name = "添加分类ToolStripMenuItem"
        Me.添加分类ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.添加分类ToolStripMenuItem.Text = "添加分类(&E)"
        '
        '修改选中分类ToolStripMenuItem
        '
        Me.修改选中分类ToolStripMenuItem.Image = CType(resources.GetObject("修改选中分类ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.修改选中分类ToolStripMenuItem.Name = "修改选中分类ToolStripMenuItem"
        Me.修改选中分类ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.修改选中分类ToolStripMenuItem.Text = "修改选中分类(&R)"
        '
        '删除选中分类ToolStripMenuItem
        '
        Me.删除选中分类ToolStripMenuItem.Image = CType(resources.GetObject("删除选中分类ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.删除选中分类ToolStripMenuItem.Name = "删除选中分类ToolStripMenuItem"
        Me.删除选中分类ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.删除选中分类ToolStripMenuItem.Text = "删除选中分类(&D)"
        '
        'Button2删除选中分类
        '
        Me.Button2删除选中分类.BackColor = System.Drawing.Color.Transparent
        Me.Button2删除选中分类.Location = New System.Drawing.Point(292, 12)
        Me.Button2删除选中分类.Name = "Button2删除选中分类"
        Me.Button2删除选中分类.Size = New System.Drawing.Size(116, 23)
        Me.Button2删除选中分类.TabIndex = 2
        Me.Button2删除选中分类.Text = "删除选中分类"
        Me.Button2删除选中分类.UseVisualStyleBackColor = False
        '
        'Button2修改选中分类
        '
        Me.Button2修改选中分类.BackColor = System.Drawing.Color.Transparent
        Me.Button2修改选中分类.Location = New System.Drawing.Point(152, 12)
        Me.Button2修改选中分类.Name = "Button2修改选中分类"
        Me.Button2修改选中分类.Size = New System.Drawing.Size(116, 23)
        Me.Button2修改选中分类.TabIndex = 1
        Me.Button2修改选中分类.Text = "修改选中分类"
        Me.Button2修改选中分类.UseVisualStyleBackColor = False
        '
        '分类管理
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.淘宝客新浪博客群建器.My.Resources.Resources.窗体背景
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(413, 334)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button2删除选中分类)
        Me.Controls.Add(Me.Button2修改选中分类)
        Me.Controls.Add(Me.Button1添加分类)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "分类管理"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "分类管理"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1添加分类 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button2删除选中分类 As System.Windows.Forms.Button
    Friend WithEvents Button2修改选中分类 As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 添加分类ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 修改选中分类ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除选中分类ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Column1分类id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1分类名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1帐号数量 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1文章数量 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1创建时间 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
