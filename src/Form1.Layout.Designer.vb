<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1程序设置 = New System.Windows.Forms.TabPage()
        Me.TabPage2帐号注册 = New System.Windows.Forms.TabPage()
        Me.TabPage1博文发布 = New System.Windows.Forms.TabPage()
        Me.TabPage1历史记录 = New System.Windows.Forms.TabPage()
        Me.GroupBox1程序设置_添加统计代码 = New System.Windows.Forms.GroupBox()
        Me.TextBox1程序设置_统计代码 = New System.Windows.Forms.TextBox()
        Me.Button2程序设置_确定添加统计代码 = New System.Windows.Forms.Button()
        Me.PictureBox1程序设置_统计代码示例 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LinkLabel1打开51LA = New System.Windows.Forms.LinkLabel()
        Me.GroupBox1程序设置_自定义博文头部 = New System.Windows.Forms.GroupBox()
        Me.TextBox1程序设置_自定义博文头部 = New System.Windows.Forms.TextBox()
        Me.Button2程序设置_自定义博文头部 = New System.Windows.Forms.Button()
        Me.GroupBox2程序设置_自定义尾部 = New System.Windows.Forms.GroupBox()
        Me.TextBox4程序设置_自定义尾部 = New System.Windows.Forms.TextBox()
        Me.Button3程序设置_自定义尾部 = New System.Windows.Forms.Button()
        Me.Label9程序设置_自定义图片地址 = New System.Windows.Forms.Label()
        Me.TextBox1程序设置_自定义图片地址 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox1程序设置_连接关键字 = New System.Windows.Forms.GroupBox()
        Me.DataGridView1程序配置_连接关键字 = New System.Windows.Forms.DataGridView()
        Me.GroupBox1程序设置_关键字 = New System.Windows.Forms.GroupBox()
        Me.DataGridView1程序设置_关键字 = New System.Windows.Forms.DataGridView()
        Me.GroupBox1程序设置_产品管理 = New System.Windows.Forms.GroupBox()
        Me.Button2程序设置_添加产品 = New System.Windows.Forms.Button()
        Me.Button2_程序设置_从淘宝导入 = New System.Windows.Forms.Button()
        Me.DataGridView1程序设置_产品管理 = New System.Windows.Forms.DataGridView()
        Me.Button2帐号注册_开始注册 = New System.Windows.Forms.Button()
        Me.Button2帐号注册_手工添加帐号 = New System.Windows.Forms.Button()
        Me.PictureBox1帐号注册_帐号问号 = New System.Windows.Forms.PictureBox()
        Me.WebBrowser1ad1 = New System.Windows.Forms.WebBrowser()
        Me.WebBrowser1tj = New System.Windows.Forms.WebBrowser()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.版本 = New System.Windows.Forms.Label()
        Me.GroupBox1发布博文_帐号分组 = New System.Windows.Forms.GroupBox()
        Me.TreeView1发布博文_帐号分组 = New System.Windows.Forms.TreeView()
        Me.Panel1发布博文_帐号 = New System.Windows.Forms.Panel()
        Me.DataGridView2帐号 = New System.Windows.Forms.DataGridView()
        Me.TextBox1发布博文_实时状况 = New System.Windows.Forms.TextBox()
        Me.DataGridView1发布博文_博文列表 = New System.Windows.Forms.DataGridView()
        Me.Panel1发布博文_博文分页框架 = New System.Windows.Forms.Panel()
        Me.Button2发布博文_添加博文 = New System.Windows.Forms.Button()
        Me.Button2发布博文_分页_首页 = New System.Windows.Forms.Button()
        Me.Button2发布博文_分页_上一页 = New System.Windows.Forms.Button()
        Me.Button2发布博文_博文分页_下一页 = New System.Windows.Forms.Button()
        Me.Button2发布博文_博文分页_尾页 = New System.Windows.Forms.Button()
        Me.Label5待发布 = New System.Windows.Forms.Label()
        Me.Label5发布博文_分页_标签 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox1间隔时间 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CheckBox1发布博文_在文章头添加信息 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1发布博文_在文章尾添加信息 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1发布博文_随机插入关键字 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1完毕关闭电脑 = New System.Windows.Forms.CheckBox()
        Me.Label5发布博文_管理智能伪原创 = New System.Windows.Forms.Label()
        Me.Label5发布博文_成功发布统计 = New System.Windows.Forms.Label()
        Me.ListBox2空闲时漫游博客地址 = New System.Windows.Forms.ListBox()
        Me.GroupBox1历史记录_分组 = New System.Windows.Forms.GroupBox()
        Me.TreeView1历史记录_分组 = New System.Windows.Forms.TreeView()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Panel1历史记录_博文列表 = New System.Windows.Forms.Panel()
        Me.DataGridView1历史记录_博文列表 = New System.Windows.Forms.DataGridView()
        Me.Panel1历史记录_分布框架 = New System.Windows.Forms.Panel()
        Me.Button2历史记录_分页_首页 = New System.Windows.Forms.Button()
        Me.Button2历史记录_分页_上一页 = New System.Windows.Forms.Button()
        Me.Button2历史记录_分页_下一页 = New System.Windows.Forms.Button()
        Me.Button2历史记录_分页_最后一页 = New System.Windows.Forms.Button()
        Me.Label5历史记录_分页_统计 = New System.Windows.Forms.Label()
        Me.Label5历史记录_分页_分页统计 = New System.Windows.Forms.Label()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.程序说明ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.建议反馈ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripSeparator()
        Me.留言管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.漫游登录ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.硬盘号ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.程序注册ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1程序设置_连接关键字 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.添加连接关键字ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.修改选中关键字ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.删除选中关键字ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripSeparator()
        Me.全部删除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1程序设置_关键字 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripSeparator()
        Me.从搜索引擎抓取关键字ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1程序设置_产品管理 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.修改选中产品ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.删除选中产品ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.全部清空产品ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1发布博文_帐号分组 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem8博文发布_帐号_帐号转移 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1发布博文_帐号右键 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.添加帐号ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.帐号修改ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.删除帐号ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator()
        Me.删除全部帐号ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.刷新分类ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1发布博文_博文列表 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.勾选选中博文ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.文章转移ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1历史记录_博文列表 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.在程序打开ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.在IEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripSeparator()
        Me.查看百度收录ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.网址查看百度收录ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.删除选中ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.删除本页ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1托盘右键 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.显示窗口ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.帐号注册ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.博文发布ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.历史记录ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.程序设置ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripSeparator()
        Me.直接退出程序ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Column1程序设置_连接关键字_序号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1程序设置_连接关键字_使用次数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1程序设置_连接关键字_关键字 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1程序设置_连接关键字_地址 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1程序设置_连接关键字_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1程序设置_关键字_序号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1程序设置_关键字_使用次数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1程序设置_关键字_关键字 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1程序设置_关键字_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1程序设置_产品管理_序号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1程序设置_产品管理_名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1程序设置_产品管理_使用次数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1程序设置_产品管理_购买地址 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1程序设置_产品管理_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1程序设置_产品管理_图片地址 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1发布博文_确定发布 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column1发布博文_博文标题 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1发布博文_分类 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1发布博文_博文id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1发布博文_tag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1发布博文_调用关键字 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2历史记录_分类名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1历史记录_发布帐号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1历史记录_发布时间 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1历史记录_标题 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4历史记录_tag = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1历史记录_博文地址 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3历史记录_博文id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3历史记录_使用次数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3历史记录_历史记录id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Timer1定时关机 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.DataGridView1程序配置_连接关键字, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1程序设置_关键字, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1程序设置_产品管理, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2帐号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1发布博文_博文列表, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1历史记录_博文列表, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1程序设置.SuspendLayout()
        Me.TabPage2帐号注册.SuspendLayout()
        Me.TabPage1博文发布.SuspendLayout()
        Me.TabPage1历史记录.SuspendLayout()
        Me.GroupBox1程序设置_添加统计代码.SuspendLayout()
        Me.GroupBox1程序设置_自定义博文头部.SuspendLayout()
        Me.GroupBox2程序设置_自定义尾部.SuspendLayout()
        Me.GroupBox1程序设置_连接关键字.SuspendLayout()
        Me.GroupBox1程序设置_关键字.SuspendLayout()
        Me.GroupBox1程序设置_产品管理.SuspendLayout()
        Me.GroupBox1发布博文_帐号分组.SuspendLayout()
        Me.Panel1发布博文_帐号.SuspendLayout()
        Me.Panel1发布博文_博文分页框架.SuspendLayout()
        Me.GroupBox1历史记录_分组.SuspendLayout()
        Me.Panel1历史记录_博文列表.SuspendLayout()
        Me.Panel1历史记录_分布框架.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton4})
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1程序设置)
        Me.TabControl1.Controls.Add(Me.TabPage2帐号注册)
        Me.TabControl1.Controls.Add(Me.TabPage1博文发布)
        Me.TabControl1.Controls.Add(Me.TabPage1历史记录)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        '
        'TabPage1程序设置
        '
        Me.TabPage1程序设置.Controls.Add(Me.GroupBox1程序设置_产品管理)
        Me.TabPage1程序设置.Controls.Add(Me.GroupBox1程序设置_关键字)
        Me.TabPage1程序设置.Controls.Add(Me.GroupBox1程序设置_连接关键字)
        Me.TabPage1程序设置.Controls.Add(Me.Label9)
        Me.TabPage1程序设置.Controls.Add(Me.TextBox1程序设置_自定义图片地址)
        Me.TabPage1程序设置.Controls.Add(Me.Label9程序设置_自定义图片地址)
        Me.TabPage1程序设置.Controls.Add(Me.GroupBox2程序设置_自定义尾部)
        Me.TabPage1程序设置.Controls.Add(Me.GroupBox1程序设置_自定义博文头部)
        Me.TabPage1程序设置.Controls.Add(Me.GroupBox1程序设置_添加统计代码)
        Me.TabPage1程序设置.Size = New System.Drawing.Size(992, 619)
        Me.TabPage1程序设置.UseVisualStyleBackColor = True
        Me.TabPage1程序设置.Name = "TabPage1程序设置"
        Me.TabPage1程序设置.Text = "程序设置"
        '
        'TabPage2帐号注册
        '
        Me.TabPage2帐号注册.Controls.Add(Me.版本)
        Me.TabPage2帐号注册.Controls.Add(Me.WebBrowser1)
        Me.TabPage2帐号注册.Controls.Add(Me.WebBrowser1tj)
        Me.TabPage2帐号注册.Controls.Add(Me.WebBrowser1ad1)
        Me.TabPage2帐号注册.Controls.Add(Me.PictureBox1帐号注册_帐号问号)
        Me.TabPage2帐号注册.Controls.Add(Me.Button2帐号注册_手工添加帐号)
        Me.TabPage2帐号注册.Controls.Add(Me.Button2帐号注册_开始注册)
        Me.TabPage2帐号注册.UseVisualStyleBackColor = True
        Me.TabPage2帐号注册.Name = "TabPage2帐号注册"
        Me.TabPage2帐号注册.Text = "帐号注册"
        '
        'TabPage1博文发布
        '
        Me.TabPage1博文发布.Controls.Add(Me.ListBox2空闲时漫游博客地址)
        Me.TabPage1博文发布.Controls.Add(Me.Label5发布博文_成功发布统计)
        Me.TabPage1博文发布.Controls.Add(Me.Label5发布博文_管理智能伪原创)
        Me.TabPage1博文发布.Controls.Add(Me.CheckBox1完毕关闭电脑)
        Me.TabPage1博文发布.Controls.Add(Me.CheckBox1发布博文_随机插入关键字)
        Me.TabPage1博文发布.Controls.Add(Me.CheckBox1发布博文_在文章尾添加信息)
        Me.TabPage1博文发布.Controls.Add(Me.CheckBox1发布博文_在文章头添加信息)
        Me.TabPage1博文发布.Controls.Add(Me.Label3)
        Me.TabPage1博文发布.Controls.Add(Me.TextBox1间隔时间)
        Me.TabPage1博文发布.Controls.Add(Me.Label2)
        Me.TabPage1博文发布.Controls.Add(Me.Panel1发布博文_博文分页框架)
        Me.TabPage1博文发布.Controls.Add(Me.DataGridView1发布博文_博文列表)
        Me.TabPage1博文发布.Controls.Add(Me.TextBox1发布博文_实时状况)
        Me.TabPage1博文发布.Controls.Add(Me.Panel1发布博文_帐号)
        Me.TabPage1博文发布.Controls.Add(Me.GroupBox1发布博文_帐号分组)
        Me.TabPage1博文发布.UseVisualStyleBackColor = True
        Me.TabPage1博文发布.Name = "TabPage1博文发布"
        Me.TabPage1博文发布.Text = "博文发布"
        '
        'TabPage1历史记录
        '
        Me.TabPage1历史记录.Controls.Add(Me.Panel1历史记录_分布框架)
        Me.TabPage1历史记录.Controls.Add(Me.Panel1历史记录_博文列表)
        Me.TabPage1历史记录.Controls.Add(Me.ListBox1)
        Me.TabPage1历史记录.Controls.Add(Me.GroupBox1历史记录_分组)
        Me.TabPage1历史记录.UseVisualStyleBackColor = True
        Me.TabPage1历史记录.Name = "TabPage1历史记录"
        Me.TabPage1历史记录.Text = "历史记录"
        '
        'GroupBox1程序设置_添加统计代码
        '
        Me.GroupBox1程序设置_添加统计代码.Controls.Add(Me.LinkLabel1打开51LA)
        Me.GroupBox1程序设置_添加统计代码.Controls.Add(Me.Label4)
        Me.GroupBox1程序设置_添加统计代码.Controls.Add(Me.PictureBox1程序设置_统计代码示例)
        Me.GroupBox1程序设置_添加统计代码.Controls.Add(Me.Button2程序设置_确定添加统计代码)
        Me.GroupBox1程序设置_添加统计代码.Controls.Add(Me.TextBox1程序设置_统计代码)
        Me.GroupBox1程序设置_添加统计代码.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox1程序设置_添加统计代码.Name = "GroupBox1程序设置_添加统计代码"
        Me.GroupBox1程序设置_添加统计代码.Size = New System.Drawing.Size(480, 130)
        Me.GroupBox1程序设置_添加统计代码.Text = "添加统计代码"
        '
        'TextBox1程序设置_统计代码
        '
        Me.TextBox1程序设置_统计代码.Multiline = True
        Me.TextBox1程序设置_统计代码.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1程序设置_统计代码.Location = New System.Drawing.Point(8, 20)
        Me.TextBox1程序设置_统计代码.Name = "TextBox1程序设置_统计代码"
        Me.TextBox1程序设置_统计代码.Size = New System.Drawing.Size(360, 100)
        '
        'Button2程序设置_确定添加统计代码
        '
        Me.Button2程序设置_确定添加统计代码.Location = New System.Drawing.Point(376, 20)
        Me.Button2程序设置_确定添加统计代码.Name = "Button2程序设置_确定添加统计代码"
        Me.Button2程序设置_确定添加统计代码.Size = New System.Drawing.Size(96, 23)
        Me.Button2程序设置_确定添加统计代码.Text = "确定添加"
        Me.Button2程序设置_确定添加统计代码.UseVisualStyleBackColor = True
        '
        'PictureBox1程序设置_统计代码示例
        '
        Me.PictureBox1程序设置_统计代码示例.Image = Global.ImageResources.ImageResources.help
        Me.PictureBox1程序设置_统计代码示例.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1程序设置_统计代码示例.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1程序设置_统计代码示例.Location = New System.Drawing.Point(376, 52)
        Me.PictureBox1程序设置_统计代码示例.Name = "PictureBox1程序设置_统计代码示例"
        Me.PictureBox1程序设置_统计代码示例.Size = New System.Drawing.Size(24, 24)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(404, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 12)
        Me.Label4.Text = "统计代码示例"
        '
        'LinkLabel1打开51LA
        '
        Me.LinkLabel1打开51LA.AutoSize = True
        Me.LinkLabel1打开51LA.Location = New System.Drawing.Point(376, 90)
        Me.LinkLabel1打开51LA.Name = "LinkLabel1打开51LA"
        Me.LinkLabel1打开51LA.Size = New System.Drawing.Size(60, 12)
        Me.LinkLabel1打开51LA.Text = "打开51LA"
        '
        'GroupBox1程序设置_自定义博文头部
        '
        Me.GroupBox1程序设置_自定义博文头部.Controls.Add(Me.Button2程序设置_自定义博文头部)
        Me.GroupBox1程序设置_自定义博文头部.Controls.Add(Me.TextBox1程序设置_自定义博文头部)
        Me.GroupBox1程序设置_自定义博文头部.Location = New System.Drawing.Point(8, 140)
        Me.GroupBox1程序设置_自定义博文头部.Name = "GroupBox1程序设置_自定义博文头部"
        Me.GroupBox1程序设置_自定义博文头部.Size = New System.Drawing.Size(480, 100)
        Me.GroupBox1程序设置_自定义博文头部.Text = "自定义博文头部"
        '
        'TextBox1程序设置_自定义博文头部
        '
        Me.TextBox1程序设置_自定义博文头部.Multiline = True
        Me.TextBox1程序设置_自定义博文头部.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1程序设置_自定义博文头部.Location = New System.Drawing.Point(8, 20)
        Me.TextBox1程序设置_自定义博文头部.Name = "TextBox1程序设置_自定义博文头部"
        Me.TextBox1程序设置_自定义博文头部.Size = New System.Drawing.Size(360, 70)
        '
        'Button2程序设置_自定义博文头部
        '
        Me.Button2程序设置_自定义博文头部.Location = New System.Drawing.Point(376, 20)
        Me.Button2程序设置_自定义博文头部.Name = "Button2程序设置_自定义博文头部"
        Me.Button2程序设置_自定义博文头部.Size = New System.Drawing.Size(96, 23)
        Me.Button2程序设置_自定义博文头部.Text = "确定保存"
        Me.Button2程序设置_自定义博文头部.UseVisualStyleBackColor = True
        '
        'GroupBox2程序设置_自定义尾部
        '
        Me.GroupBox2程序设置_自定义尾部.Controls.Add(Me.Button3程序设置_自定义尾部)
        Me.GroupBox2程序设置_自定义尾部.Controls.Add(Me.TextBox4程序设置_自定义尾部)
        Me.GroupBox2程序设置_自定义尾部.Location = New System.Drawing.Point(8, 244)
        Me.GroupBox2程序设置_自定义尾部.Name = "GroupBox2程序设置_自定义尾部"
        Me.GroupBox2程序设置_自定义尾部.Size = New System.Drawing.Size(480, 100)
        Me.GroupBox2程序设置_自定义尾部.Text = "自定义尾部"
        '
        'TextBox4程序设置_自定义尾部
        '
        Me.TextBox4程序设置_自定义尾部.Multiline = True
        Me.TextBox4程序设置_自定义尾部.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox4程序设置_自定义尾部.Location = New System.Drawing.Point(8, 20)
        Me.TextBox4程序设置_自定义尾部.Name = "TextBox4程序设置_自定义尾部"
        Me.TextBox4程序设置_自定义尾部.Size = New System.Drawing.Size(360, 70)
        '
        'Button3程序设置_自定义尾部
        '
        Me.Button3程序设置_自定义尾部.Location = New System.Drawing.Point(376, 20)
        Me.Button3程序设置_自定义尾部.Name = "Button3程序设置_自定义尾部"
        Me.Button3程序设置_自定义尾部.Size = New System.Drawing.Size(96, 23)
        Me.Button3程序设置_自定义尾部.Text = "确定保存"
        Me.Button3程序设置_自定义尾部.UseVisualStyleBackColor = True
        '
        'Label9程序设置_自定义图片地址
        '
        Me.Label9程序设置_自定义图片地址.AutoSize = True
        Me.Label9程序设置_自定义图片地址.Location = New System.Drawing.Point(10, 354)
        Me.Label9程序设置_自定义图片地址.Name = "Label9程序设置_自定义图片地址"
        Me.Label9程序设置_自定义图片地址.Size = New System.Drawing.Size(95, 12)
        Me.Label9程序设置_自定义图片地址.Text = "自定义图片地址:"
        '
        'TextBox1程序设置_自定义图片地址
        '
        Me.TextBox1程序设置_自定义图片地址.Location = New System.Drawing.Point(110, 350)
        Me.TextBox1程序设置_自定义图片地址.Name = "TextBox1程序设置_自定义图片地址"
        Me.TextBox1程序设置_自定义图片地址.Size = New System.Drawing.Size(378, 21)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(110, 374)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(200, 12)
        Me.Label9.Text = "输入图片地址后按回车保存"
        '
        'GroupBox1程序设置_连接关键字
        '
        Me.GroupBox1程序设置_连接关键字.Controls.Add(Me.DataGridView1程序配置_连接关键字)
        Me.GroupBox1程序设置_连接关键字.Location = New System.Drawing.Point(496, 6)
        Me.GroupBox1程序设置_连接关键字.Name = "GroupBox1程序设置_连接关键字"
        Me.GroupBox1程序设置_连接关键字.Size = New System.Drawing.Size(484, 190)
        Me.GroupBox1程序设置_连接关键字.Text = "连接关键字(右键管理)"
        '
        'DataGridView1程序配置_连接关键字
        '
        Me.DataGridView1程序配置_连接关键字.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1程序配置_连接关键字.AllowUserToAddRows = False
        Me.DataGridView1程序配置_连接关键字.ReadOnly = True
        Me.DataGridView1程序配置_连接关键字.BackgroundColor = System.Drawing.SystemColors.Window
        Me.DataGridView1程序配置_连接关键字.ContextMenuStrip = Me.ContextMenuStrip1程序设置_连接关键字
        Me.DataGridView1程序配置_连接关键字.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1程序设置_连接关键字_序号, Me.Column1程序设置_连接关键字_使用次数, Me.Column1程序设置_连接关键字_关键字, Me.Column1程序设置_连接关键字_地址, Me.Column1程序设置_连接关键字_id})
        Me.DataGridView1程序配置_连接关键字.Name = "DataGridView1程序配置_连接关键字"
        '
        'GroupBox1程序设置_关键字
        '
        Me.GroupBox1程序设置_关键字.Controls.Add(Me.DataGridView1程序设置_关键字)
        Me.GroupBox1程序设置_关键字.Location = New System.Drawing.Point(496, 200)
        Me.GroupBox1程序设置_关键字.Name = "GroupBox1程序设置_关键字"
        Me.GroupBox1程序设置_关键字.Size = New System.Drawing.Size(484, 190)
        Me.GroupBox1程序设置_关键字.Text = "关键字(右键管理)"
        '
        'DataGridView1程序设置_关键字
        '
        Me.DataGridView1程序设置_关键字.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1程序设置_关键字.AllowUserToAddRows = False
        Me.DataGridView1程序设置_关键字.ReadOnly = True
        Me.DataGridView1程序设置_关键字.BackgroundColor = System.Drawing.SystemColors.Window
        Me.DataGridView1程序设置_关键字.ContextMenuStrip = Me.ContextMenuStrip1程序设置_关键字
        Me.DataGridView1程序设置_关键字.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1程序设置_关键字_序号, Me.Column1程序设置_关键字_使用次数, Me.Column1程序设置_关键字_关键字, Me.Column1程序设置_关键字_id})
        Me.DataGridView1程序设置_关键字.Name = "DataGridView1程序设置_关键字"
        '
        'GroupBox1程序设置_产品管理
        '
        Me.GroupBox1程序设置_产品管理.Controls.Add(Me.DataGridView1程序设置_产品管理)
        Me.GroupBox1程序设置_产品管理.Controls.Add(Me.Button2_程序设置_从淘宝导入)
        Me.GroupBox1程序设置_产品管理.Controls.Add(Me.Button2程序设置_添加产品)
        Me.GroupBox1程序设置_产品管理.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1程序设置_产品管理.Location = New System.Drawing.Point(8, 396)
        Me.GroupBox1程序设置_产品管理.Name = "GroupBox1程序设置_产品管理"
        Me.GroupBox1程序设置_产品管理.Size = New System.Drawing.Size(972, 214)
        Me.GroupBox1程序设置_产品管理.Text = "产品管理(右键管理)"
        '
        'Button2程序设置_添加产品
        '
        Me.Button2程序设置_添加产品.Location = New System.Drawing.Point(8, 18)
        Me.Button2程序设置_添加产品.Name = "Button2程序设置_添加产品"
        Me.Button2程序设置_添加产品.Size = New System.Drawing.Size(96, 23)
        Me.Button2程序设置_添加产品.Text = "添加产品"
        Me.Button2程序设置_添加产品.UseVisualStyleBackColor = True
        '
        'Button2_程序设置_从淘宝导入
        '
        Me.Button2_程序设置_从淘宝导入.Location = New System.Drawing.Point(112, 18)
        Me.Button2_程序设置_从淘宝导入.Name = "Button2_程序设置_从淘宝导入"
        Me.Button2_程序设置_从淘宝导入.Size = New System.Drawing.Size(96, 23)
        Me.Button2_程序设置_从淘宝导入.Text = "从淘宝导入"
        Me.Button2_程序设置_从淘宝导入.UseVisualStyleBackColor = True
        '
        'DataGridView1程序设置_产品管理
        '
        Me.DataGridView1程序设置_产品管理.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1程序设置_产品管理.AllowUserToAddRows = False
        Me.DataGridView1程序设置_产品管理.ReadOnly = True
        Me.DataGridView1程序设置_产品管理.BackgroundColor = System.Drawing.SystemColors.Window
        Me.DataGridView1程序设置_产品管理.ContextMenuStrip = Me.ContextMenuStrip1程序设置_产品管理
        Me.DataGridView1程序设置_产品管理.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1程序设置_产品管理_序号, Me.Column1程序设置_产品管理_名称, Me.Column1程序设置_产品管理_使用次数, Me.Column1程序设置_产品管理_购买地址, Me.Column1程序设置_产品管理_id, Me.Column1程序设置_产品管理_图片地址})
        Me.DataGridView1程序设置_产品管理.Location = New System.Drawing.Point(6, 46)
        Me.DataGridView1程序设置_产品管理.Name = "DataGridView1程序设置_产品管理"
        Me.DataGridView1程序设置_产品管理.Size = New System.Drawing.Size(960, 162)
        '
        'Button2帐号注册_开始注册
        '
        Me.Button2帐号注册_开始注册.Location = New System.Drawing.Point(20, 20)
        Me.Button2帐号注册_开始注册.Name = "Button2帐号注册_开始注册"
        Me.Button2帐号注册_开始注册.Size = New System.Drawing.Size(120, 30)
        Me.Button2帐号注册_开始注册.Text = "开始注册"
        Me.Button2帐号注册_开始注册.UseVisualStyleBackColor = True
        '
        'Button2帐号注册_手工添加帐号
        '
        Me.Button2帐号注册_手工添加帐号.Location = New System.Drawing.Point(160, 20)
        Me.Button2帐号注册_手工添加帐号.Name = "Button2帐号注册_手工添加帐号"
        Me.Button2帐号注册_手工添加帐号.Size = New System.Drawing.Size(120, 30)
        Me.Button2帐号注册_手工添加帐号.Text = "手工添加帐号"
        Me.Button2帐号注册_手工添加帐号.UseVisualStyleBackColor = True
        '
        'PictureBox1帐号注册_帐号问号
        '
        Me.PictureBox1帐号注册_帐号问号.Image = Global.ImageResources.ImageResources.help
        Me.PictureBox1帐号注册_帐号问号.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1帐号注册_帐号问号.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1帐号注册_帐号问号.Location = New System.Drawing.Point(296, 24)
        Me.PictureBox1帐号注册_帐号问号.Name = "PictureBox1帐号注册_帐号问号"
        Me.PictureBox1帐号注册_帐号问号.Size = New System.Drawing.Size(24, 24)
        '
        'WebBrowser1ad1
        '
        Me.WebBrowser1ad1.Location = New System.Drawing.Point(20, 64)
        Me.WebBrowser1ad1.Name = "WebBrowser1ad1"
        Me.WebBrowser1ad1.Size = New System.Drawing.Size(600, 300)
        '
        'WebBrowser1tj
        '
        Me.WebBrowser1tj.Visible = False
        Me.WebBrowser1tj.Location = New System.Drawing.Point(640, 64)
        Me.WebBrowser1tj.Name = "WebBrowser1tj"
        Me.WebBrowser1tj.Size = New System.Drawing.Size(1, 1)
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Visible = False
        Me.WebBrowser1.Location = New System.Drawing.Point(644, 64)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(1, 1)
        '
        '版本
        '
        Me.版本.AutoSize = True
        Me.版本.Location = New System.Drawing.Point(20, 380)
        Me.版本.Name = "版本"
        Me.版本.Size = New System.Drawing.Size(100, 12)
        Me.版本.Text = "版本: 1.0"
        '
        'GroupBox1发布博文_帐号分组
        '
        Me.GroupBox1发布博文_帐号分组.Controls.Add(Me.TreeView1发布博文_帐号分组)
        Me.GroupBox1发布博文_帐号分组.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox1发布博文_帐号分组.Name = "GroupBox1发布博文_帐号分组"
        Me.GroupBox1发布博文_帐号分组.Size = New System.Drawing.Size(180, 250)
        Me.GroupBox1发布博文_帐号分组.Text = "帐号分组(右键管理)"
        '
        'TreeView1发布博文_帐号分组
        '
        Me.TreeView1发布博文_帐号分组.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1发布博文_帐号分组.ContextMenuStrip = Me.ContextMenuStrip1发布博文_帐号分组
        Me.TreeView1发布博文_帐号分组.Name = "TreeView1发布博文_帐号分组"
        '
        'Panel1发布博文_帐号
        '
        Me.Panel1发布博文_帐号.Controls.Add(Me.DataGridView2帐号)
        Me.Panel1发布博文_帐号.Location = New System.Drawing.Point(188, 4)
        Me.Panel1发布博文_帐号.Name = "Panel1发布博文_帐号"
        Me.Panel1发布博文_帐号.Size = New System.Drawing.Size(340, 250)
        '
        'DataGridView2帐号
        '
        Me.DataGridView2帐号.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2帐号.AllowUserToAddRows = False
        Me.DataGridView2帐号.ReadOnly = True
        Me.DataGridView2帐号.BackgroundColor = System.Drawing.SystemColors.Window
        Me.DataGridView2帐号.ContextMenuStrip = Me.ContextMenuStrip1发布博文_帐号右键
        Me.DataGridView2帐号.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2帐号.Name = "DataGridView2帐号"
        '
        'TextBox1发布博文_实时状况
        '
        Me.TextBox1发布博文_实时状况.Multiline = True
        Me.TextBox1发布博文_实时状况.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1发布博文_实时状况.ReadOnly = True
        Me.TextBox1发布博文_实时状况.Location = New System.Drawing.Point(532, 4)
        Me.TextBox1发布博文_实时状况.Name = "TextBox1发布博文_实时状况"
        Me.TextBox1发布博文_实时状况.Size = New System.Drawing.Size(448, 250)
        '
        'DataGridView1发布博文_博文列表
        '
        Me.DataGridView1发布博文_博文列表.AllowUserToAddRows = False
        Me.DataGridView1发布博文_博文列表.BackgroundColor = System.Drawing.SystemColors.Window
        Me.DataGridView1发布博文_博文列表.ContextMenuStrip = Me.ContextMenuStrip1发布博文_博文列表
        Me.DataGridView1发布博文_博文列表.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1发布博文_确定发布, Me.Column1发布博文_博文标题, Me.Column1发布博文_分类, Me.Column1发布博文_博文id, Me.Column1发布博文_tag, Me.Column1发布博文_调用关键字})
        Me.DataGridView1发布博文_博文列表.Location = New System.Drawing.Point(4, 258)
        Me.DataGridView1发布博文_博文列表.Name = "DataGridView1发布博文_博文列表"
        Me.DataGridView1发布博文_博文列表.Size = New System.Drawing.Size(976, 262)
        '
        'Panel1发布博文_博文分页框架
        '
        Me.Panel1发布博文_博文分页框架.Controls.Add(Me.Label5发布博文_分页_标签)
        Me.Panel1发布博文_博文分页框架.Controls.Add(Me.Label5待发布)
        Me.Panel1发布博文_博文分页框架.Controls.Add(Me.Button2发布博文_博文分页_尾页)
        Me.Panel1发布博文_博文分页框架.Controls.Add(Me.Button2发布博文_博文分页_下一页)
        Me.Panel1发布博文_博文分页框架.Controls.Add(Me.Button2发布博文_分页_上一页)
        Me.Panel1发布博文_博文分页框架.Controls.Add(Me.Button2发布博文_分页_首页)
        Me.Panel1发布博文_博文分页框架.Controls.Add(Me.Button2发布博文_添加博文)
        Me.Panel1发布博文_博文分页框架.Location = New System.Drawing.Point(4, 522)
        Me.Panel1发布博文_博文分页框架.Name = "Panel1发布博文_博文分页框架"
        Me.Panel1发布博文_博文分页框架.Size = New System.Drawing.Size(976, 30)
        '
        'Button2发布博文_添加博文
        '
        Me.Button2发布博文_添加博文.Location = New System.Drawing.Point(4, 4)
        Me.Button2发布博文_添加博文.Name = "Button2发布博文_添加博文"
        Me.Button2发布博文_添加博文.Size = New System.Drawing.Size(80, 23)
        Me.Button2发布博文_添加博文.Text = "添加博文"
        Me.Button2发布博文_添加博文.UseVisualStyleBackColor = True
        '
        'Button2发布博文_分页_首页
        '
        Me.Button2发布博文_分页_首页.Location = New System.Drawing.Point(300, 4)
        Me.Button2发布博文_分页_首页.Name = "Button2发布博文_分页_首页"
        Me.Button2发布博文_分页_首页.Size = New System.Drawing.Size(60, 23)
        Me.Button2发布博文_分页_首页.Text = "首页"
        Me.Button2发布博文_分页_首页.UseVisualStyleBackColor = True
        '
        'Button2发布博文_分页_上一页
        '
        Me.Button2发布博文_分页_上一页.Location = New System.Drawing.Point(364, 4)
        Me.Button2发布博文_分页_上一页.Name = "Button2发布博文_分页_上一页"
        Me.Button2发布博文_分页_上一页.Size = New System.Drawing.Size(60, 23)
        Me.Button2发布博文_分页_上一页.Text = "上一页"
        Me.Button2发布博文_分页_上一页.UseVisualStyleBackColor = True
        '
        'Button2发布博文_博文分页_下一页
        '
        Me.Button2发布博文_博文分页_下一页.Location = New System.Drawing.Point(428, 4)
        Me.Button2发布博文_博文分页_下一页.Name = "Button2发布博文_博文分页_下一页"
        Me.Button2发布博文_博文分页_下一页.Size = New System.Drawing.Size(60, 23)
        Me.Button2发布博文_博文分页_下一页.Text = "下一页"
        Me.Button2发布博文_博文分页_下一页.UseVisualStyleBackColor = True
        '
        'Button2发布博文_博文分页_尾页
        '
        Me.Button2发布博文_博文分页_尾页.Location = New System.Drawing.Point(492, 4)
        Me.Button2发布博文_博文分页_尾页.Name = "Button2发布博文_博文分页_尾页"
        Me.Button2发布博文_博文分页_尾页.Size = New System.Drawing.Size(60, 23)
        Me.Button2发布博文_博文分页_尾页.Text = "尾页"
        Me.Button2发布博文_博文分页_尾页.UseVisualStyleBackColor = True
        '
        'Label5待发布
        '
        Me.Label5待发布.AutoSize = True
        Me.Label5待发布.Location = New System.Drawing.Point(100, 9)
        Me.Label5待发布.Name = "Label5待发布"
        Me.Label5待发布.Size = New System.Drawing.Size(80, 12)
        Me.Label5待发布.Text = "待发布:0篇"
        '
        'Label5发布博文_分页_标签
        '
        Me.Label5发布博文_分页_标签.AutoSize = True
        Me.Label5发布博文_分页_标签.Visible = False
        Me.Label5发布博文_分页_标签.Location = New System.Drawing.Point(570, 9)
        Me.Label5发布博文_分页_标签.Name = "Label5发布博文_分页_标签"
        Me.Label5发布博文_分页_标签.Size = New System.Drawing.Size(120, 12)
        Me.Label5发布博文_分页_标签.Text = "第1页/共1页"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 562)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.Text = "间隔时间:"
        '
        'TextBox1间隔时间
        '
        Me.TextBox1间隔时间.Location = New System.Drawing.Point(70, 558)
        Me.TextBox1间隔时间.Name = "TextBox1间隔时间"
        Me.TextBox1间隔时间.Size = New System.Drawing.Size(40, 21)
        Me.TextBox1间隔时间.Text = "30"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(114, 562)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.Text = "秒"
        '
        'CheckBox1发布博文_在文章头添加信息
        '
        Me.CheckBox1发布博文_在文章头添加信息.AutoSize = True
        Me.CheckBox1发布博文_在文章头添加信息.Location = New System.Drawing.Point(140, 560)
        Me.CheckBox1发布博文_在文章头添加信息.Name = "CheckBox1发布博文_在文章头添加信息"
        Me.CheckBox1发布博文_在文章头添加信息.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox1发布博文_在文章头添加信息.Text = "在文章头添加信息"
        '
        'CheckBox1发布博文_在文章尾添加信息
        '
        Me.CheckBox1发布博文_在文章尾添加信息.AutoSize = True
        Me.CheckBox1发布博文_在文章尾添加信息.Location = New System.Drawing.Point(266, 560)
        Me.CheckBox1发布博文_在文章尾添加信息.Name = "CheckBox1发布博文_在文章尾添加信息"
        Me.CheckBox1发布博文_在文章尾添加信息.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox1发布博文_在文章尾添加信息.Text = "在文章尾添加信息"
        '
        'CheckBox1发布博文_随机插入关键字
        '
        Me.CheckBox1发布博文_随机插入关键字.AutoSize = True
        Me.CheckBox1发布博文_随机插入关键字.Location = New System.Drawing.Point(392, 560)
        Me.CheckBox1发布博文_随机插入关键字.Name = "CheckBox1发布博文_随机插入关键字"
        Me.CheckBox1发布博文_随机插入关键字.Size = New System.Drawing.Size(108, 16)
        Me.CheckBox1发布博文_随机插入关键字.Text = "随机插入关键字"
        '
        'CheckBox1完毕关闭电脑
        '
        Me.CheckBox1完毕关闭电脑.AutoSize = True
        Me.CheckBox1完毕关闭电脑.Location = New System.Drawing.Point(506, 560)
        Me.CheckBox1完毕关闭电脑.Name = "CheckBox1完毕关闭电脑"
        Me.CheckBox1完毕关闭电脑.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox1完毕关闭电脑.Text = "完毕关闭电脑"
        '
        'Label5发布博文_管理智能伪原创
        '
        Me.Label5发布博文_管理智能伪原创.AutoSize = True
        Me.Label5发布博文_管理智能伪原创.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label5发布博文_管理智能伪原创.ForeColor = System.Drawing.Color.Blue
        Me.Label5发布博文_管理智能伪原创.Location = New System.Drawing.Point(8, 590)
        Me.Label5发布博文_管理智能伪原创.Name = "Label5发布博文_管理智能伪原创"
        Me.Label5发布博文_管理智能伪原创.Size = New System.Drawing.Size(89, 12)
        Me.Label5发布博文_管理智能伪原创.Text = "管理智能伪原创"
        '
        'Label5发布博文_成功发布统计
        '
        Me.Label5发布博文_成功发布统计.AutoSize = True
        Me.Label5发布博文_成功发布统计.Location = New System.Drawing.Point(140, 590)
        Me.Label5发布博文_成功发布统计.Name = "Label5发布博文_成功发布统计"
        Me.Label5发布博文_成功发布统计.Size = New System.Drawing.Size(120, 12)
        Me.Label5发布博文_成功发布统计.Text = "成功发布:0篇"
        '
        'ListBox2空闲时漫游博客地址
        '
        Me.ListBox2空闲时漫游博客地址.ItemHeight = 12
        Me.ListBox2空闲时漫游博客地址.Location = New System.Drawing.Point(640, 556)
        Me.ListBox2空闲时漫游博客地址.Name = "ListBox2空闲时漫游博客地址"
        Me.ListBox2空闲时漫游博客地址.Size = New System.Drawing.Size(340, 56)
        '
        'GroupBox1历史记录_分组
        '
        Me.GroupBox1历史记录_分组.Controls.Add(Me.TreeView1历史记录_分组)
        Me.GroupBox1历史记录_分组.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox1历史记录_分组.Name = "GroupBox1历史记录_分组"
        Me.GroupBox1历史记录_分组.Size = New System.Drawing.Size(200, 500)
        Me.GroupBox1历史记录_分组.Text = "分组(双击查看)"
        '
        'TreeView1历史记录_分组
        '
        Me.TreeView1历史记录_分组.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1历史记录_分组.Name = "TreeView1历史记录_分组"
        '
        'ListBox1
        '
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(4, 508)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(200, 100)
        '
        'Panel1历史记录_博文列表
        '
        Me.Panel1历史记录_博文列表.Controls.Add(Me.DataGridView1历史记录_博文列表)
        Me.Panel1历史记录_博文列表.Location = New System.Drawing.Point(208, 4)
        Me.Panel1历史记录_博文列表.Name = "Panel1历史记录_博文列表"
        Me.Panel1历史记录_博文列表.Size = New System.Drawing.Size(772, 566)
        '
        'DataGridView1历史记录_博文列表
        '
        Me.DataGridView1历史记录_博文列表.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1历史记录_博文列表.AllowUserToAddRows = False
        Me.DataGridView1历史记录_博文列表.ReadOnly = True
        Me.DataGridView1历史记录_博文列表.BackgroundColor = System.Drawing.SystemColors.Window
        Me.DataGridView1历史记录_博文列表.ContextMenuStrip = Me.ContextMenuStrip1历史记录_博文列表
        Me.DataGridView1历史记录_博文列表.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn2历史记录_分类名称, Me.Column1历史记录_发布帐号, Me.Column1历史记录_发布时间, Me.DataGridViewTextBoxColumn1历史记录_标题, Me.DataGridViewTextBoxColumn4历史记录_tag, Me.Column1历史记录_博文地址, Me.DataGridViewTextBoxColumn3历史记录_博文id, Me.DataGridViewTextBoxColumn3历史记录_使用次数, Me.DataGridViewTextBoxColumn3历史记录_历史记录id})
        Me.DataGridView1历史记录_博文列表.Name = "DataGridView1历史记录_博文列表"
        '
        'Panel1历史记录_分布框架
        '
        Me.Panel1历史记录_分布框架.Controls.Add(Me.Label5历史记录_分页_分页统计)
        Me.Panel1历史记录_分布框架.Controls.Add(Me.Label5历史记录_分页_统计)
        Me.Panel1历史记录_分布框架.Controls.Add(Me.Button2历史记录_分页_最后一页)
        Me.Panel1历史记录_分布框架.Controls.Add(Me.Button2历史记录_分页_下一页)
        Me.Panel1历史记录_分布框架.Controls.Add(Me.Button2历史记录_分页_上一页)
        Me.Panel1历史记录_分布框架.Controls.Add(Me.Button2历史记录_分页_首页)
        Me.Panel1历史记录_分布框架.Location = New System.Drawing.Point(208, 574)
        Me.Panel1历史记录_分布框架.Name = "Panel1历史记录_分布框架"
        Me.Panel1历史记录_分布框架.Size = New System.Drawing.Size(772, 32)
        '
        'Button2历史记录_分页_首页
        '
        Me.Button2历史记录_分页_首页.Location = New System.Drawing.Point(300, 4)
        Me.Button2历史记录_分页_首页.Name = "Button2历史记录_分页_首页"
        Me.Button2历史记录_分页_首页.Size = New System.Drawing.Size(60, 23)
        Me.Button2历史记录_分页_首页.Text = "首页"
        Me.Button2历史记录_分页_首页.UseVisualStyleBackColor = True
        '
        'Button2历史记录_分页_上一页
        '
        Me.Button2历史记录_分页_上一页.Location = New System.Drawing.Point(364, 4)
        Me.Button2历史记录_分页_上一页.Name = "Button2历史记录_分页_上一页"
        Me.Button2历史记录_分页_上一页.Size = New System.Drawing.Size(60, 23)
        Me.Button2历史记录_分页_上一页.Text = "上一页"
        Me.Button2历史记录_分页_上一页.UseVisualStyleBackColor = True
        '
        'Button2历史记录_分页_下一页
        '
        Me.Button2历史记录_分页_下一页.Location = New System.Drawing.Point(428, 4)
        Me.Button2历史记录_分页_下一页.Name = "Button2历史记录_分页_下一页"
        Me.Button2历史记录_分页_下一页.Size = New System.Drawing.Size(60, 23)
        Me.Button2历史记录_分页_下一页.Text = "下一页"
        Me.Button2历史记录_分页_下一页.UseVisualStyleBackColor = True
        '
        'Button2历史记录_分页_最后一页
        '
        Me.Button2历史记录_分页_最后一页.Location = New System.Drawing.Point(492, 4)
        Me.Button2历史记录_分页_最后一页.Name = "Button2历史记录_分页_最后一页"
        Me.Button2历史记录_分页_最后一页.Size = New System.Drawing.Size(60, 23)
        Me.Button2历史记录_分页_最后一页.Text = "尾页"
        Me.Button2历史记录_分页_最后一页.UseVisualStyleBackColor = True
        '
        'Label5历史记录_分页_统计
        '
        Me.Label5历史记录_分页_统计.AutoSize = True
        Me.Label5历史记录_分页_统计.Location = New System.Drawing.Point(4, 9)
        Me.Label5历史记录_分页_统计.Name = "Label5历史记录_分页_统计"
        Me.Label5历史记录_分页_统计.Size = New System.Drawing.Size(120, 12)
        Me.Label5历史记录_分页_统计.Text = "共0条"
        '
        'Label5历史记录_分页_分页统计
        '
        Me.Label5历史记录_分页_分页统计.AutoSize = True
        Me.Label5历史记录_分页_分页统计.Location = New System.Drawing.Point(570, 9)
        Me.Label5历史记录_分页_分页统计.Name = "Label5历史记录_分页_分页统计"
        Me.Label5历史记录_分页_分页统计.Size = New System.Drawing.Size(120, 12)
        Me.Label5历史记录_分页_分页统计.Text = "第1页/共1页"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.程序说明ToolStripMenuItem, Me.建议反馈ToolStripMenuItem, Me.ToolStripMenuItem22, Me.留言管理ToolStripMenuItem, Me.漫游登录ToolStripMenuItem, Me.ToolStripMenuItem8, Me.硬盘号ToolStripMenuItem, Me.程序注册ToolStripMenuItem})
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Text = "帮助"
        Me.程序说明ToolStripMenuItem.Name = "程序说明ToolStripMenuItem"
        Me.程序说明ToolStripMenuItem.Text = "程序说明"
        Me.建议反馈ToolStripMenuItem.Name = "建议反馈ToolStripMenuItem"
        Me.建议反馈ToolStripMenuItem.Text = "建议反馈"
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        Me.留言管理ToolStripMenuItem.Name = "留言管理ToolStripMenuItem"
        Me.留言管理ToolStripMenuItem.Text = "留言管理"
        Me.漫游登录ToolStripMenuItem.Name = "漫游登录ToolStripMenuItem"
        Me.漫游登录ToolStripMenuItem.Text = "漫游登录"
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.硬盘号ToolStripMenuItem.Name = "硬盘号ToolStripMenuItem"
        Me.硬盘号ToolStripMenuItem.Text = "硬盘号"
        Me.程序注册ToolStripMenuItem.Name = "程序注册ToolStripMenuItem"
        Me.程序注册ToolStripMenuItem.Text = "程序注册"
        '
        'ContextMenuStrip1程序设置_连接关键字
        '
        Me.ContextMenuStrip1程序设置_连接关键字.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.添加连接关键字ToolStripMenuItem, Me.修改选中关键字ToolStripMenuItem, Me.删除选中关键字ToolStripMenuItem, Me.ToolStripMenuItem16, Me.全部删除ToolStripMenuItem})
        Me.ContextMenuStrip1程序设置_连接关键字.Name = "ContextMenuStrip1程序设置_连接关键字"
        Me.添加连接关键字ToolStripMenuItem.Name = "添加连接关键字ToolStripMenuItem"
        Me.添加连接关键字ToolStripMenuItem.Text = "添加连接关键字"
        Me.修改选中关键字ToolStripMenuItem.Name = "修改选中关键字ToolStripMenuItem"
        Me.修改选中关键字ToolStripMenuItem.Text = "修改选中关键字"
        Me.删除选中关键字ToolStripMenuItem.Name = "删除选中关键字ToolStripMenuItem"
        Me.删除选中关键字ToolStripMenuItem.Text = "删除选中关键字"
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.全部删除ToolStripMenuItem.Name = "全部删除ToolStripMenuItem"
        Me.全部删除ToolStripMenuItem.Text = "全部删除"
        '
        'ContextMenuStrip1程序设置_关键字
        '
        Me.ContextMenuStrip1程序设置_关键字.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem17, Me.ToolStripMenuItem18, Me.ToolStripMenuItem19, Me.ToolStripSeparator4, Me.ToolStripMenuItem20, Me.ToolStripMenuItem21, Me.从搜索引擎抓取关键字ToolStripMenuItem})
        Me.ContextMenuStrip1程序设置_关键字.Name = "ContextMenuStrip1程序设置_关键字"
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Text = "添加关键字"
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Text = "修改选中关键字"
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Text = "删除选中关键字"
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Text = "全部删除"
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.从搜索引擎抓取关键字ToolStripMenuItem.Name = "从搜索引擎抓取关键字ToolStripMenuItem"
        Me.从搜索引擎抓取关键字ToolStripMenuItem.Text = "从搜索引擎抓取关键字"
        '
        'ContextMenuStrip1程序设置_产品管理
        '
        Me.ContextMenuStrip1程序设置_产品管理.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.修改选中产品ToolStripMenuItem, Me.删除选中产品ToolStripMenuItem, Me.全部清空产品ToolStripMenuItem})
        Me.ContextMenuStrip1程序设置_产品管理.Name = "ContextMenuStrip1程序设置_产品管理"
        Me.修改选中产品ToolStripMenuItem.Name = "修改选中产品ToolStripMenuItem"
        Me.修改选中产品ToolStripMenuItem.Text = "修改选中产品"
        Me.删除选中产品ToolStripMenuItem.Name = "删除选中产品ToolStripMenuItem"
        Me.删除选中产品ToolStripMenuItem.Text = "删除选中产品"
        Me.全部清空产品ToolStripMenuItem.Name = "全部清空产品ToolStripMenuItem"
        Me.全部清空产品ToolStripMenuItem.Text = "全部清空产品"
        '
        'ContextMenuStrip1发布博文_帐号分组
        '
        Me.ContextMenuStrip1发布博文_帐号分组.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.ToolStripSeparator1, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripSeparator2, Me.ToolStripMenuItem8博文发布_帐号_帐号转移, Me.ToolStripSeparator3, Me.ToolStripMenuItem9})
        Me.ContextMenuStrip1发布博文_帐号分组.Name = "ContextMenuStrip1发布博文_帐号分组"
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Text = "添加分类"
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Text = "修改分类"
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Text = "删除分类"
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Text = "分类管理"
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripMenuItem8博文发布_帐号_帐号转移.Name = "ToolStripMenuItem8博文发布_帐号_帐号转移"
        Me.ToolStripMenuItem8博文发布_帐号_帐号转移.Text = "帐号转移"
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Text = "刷新"
        '
        'ContextMenuStrip1发布博文_帐号右键
        '
        Me.ContextMenuStrip1发布博文_帐号右键.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.添加帐号ToolStripMenuItem, Me.帐号修改ToolStripMenuItem, Me.删除帐号ToolStripMenuItem, Me.ToolStripMenuItem10, Me.删除全部帐号ToolStripMenuItem, Me.ToolStripMenuItem2, Me.刷新分类ToolStripMenuItem})
        Me.ContextMenuStrip1发布博文_帐号右键.Name = "ContextMenuStrip1发布博文_帐号右键"
        Me.添加帐号ToolStripMenuItem.Name = "添加帐号ToolStripMenuItem"
        Me.添加帐号ToolStripMenuItem.Text = "添加帐号"
        Me.帐号修改ToolStripMenuItem.Name = "帐号修改ToolStripMenuItem"
        Me.帐号修改ToolStripMenuItem.Text = "帐号修改"
        Me.删除帐号ToolStripMenuItem.Name = "删除帐号ToolStripMenuItem"
        Me.删除帐号ToolStripMenuItem.Text = "删除帐号"
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.删除全部帐号ToolStripMenuItem.Name = "删除全部帐号ToolStripMenuItem"
        Me.删除全部帐号ToolStripMenuItem.Text = "删除全部帐号"
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.刷新分类ToolStripMenuItem.Name = "刷新分类ToolStripMenuItem"
        Me.刷新分类ToolStripMenuItem.Text = "刷新分类"
        '
        'ContextMenuStrip1发布博文_博文列表
        '
        Me.ContextMenuStrip1发布博文_博文列表.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.勾选选中博文ToolStripMenuItem, Me.ToolStripMenuItem3, Me.文章转移ToolStripMenuItem})
        Me.ContextMenuStrip1发布博文_博文列表.Name = "ContextMenuStrip1发布博文_博文列表"
        Me.勾选选中博文ToolStripMenuItem.Name = "勾选选中博文ToolStripMenuItem"
        Me.勾选选中博文ToolStripMenuItem.Text = "勾选选中博文"
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.文章转移ToolStripMenuItem.Name = "文章转移ToolStripMenuItem"
        Me.文章转移ToolStripMenuItem.Text = "文章转移"
        '
        'ContextMenuStrip1历史记录_博文列表
        '
        Me.ContextMenuStrip1历史记录_博文列表.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.在程序打开ToolStripMenuItem, Me.在IEToolStripMenuItem, Me.ToolStripMenuItem24, Me.查看百度收录ToolStripMenuItem1, Me.网址查看百度收录ToolStripMenuItem, Me.删除选中ToolStripMenuItem, Me.删除本页ToolStripMenuItem})
        Me.ContextMenuStrip1历史记录_博文列表.Name = "ContextMenuStrip1历史记录_博文列表"
        Me.在程序打开ToolStripMenuItem.Name = "在程序打开ToolStripMenuItem"
        Me.在程序打开ToolStripMenuItem.Text = "在程序打开"
        Me.在IEToolStripMenuItem.Name = "在IEToolStripMenuItem"
        Me.在IEToolStripMenuItem.Text = "在IE打开"
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.查看百度收录ToolStripMenuItem1.Name = "查看百度收录ToolStripMenuItem1"
        Me.查看百度收录ToolStripMenuItem1.Text = "查看百度收录"
        Me.网址查看百度收录ToolStripMenuItem.Name = "网址查看百度收录ToolStripMenuItem"
        Me.网址查看百度收录ToolStripMenuItem.Text = "网址查看百度收录"
        Me.删除选中ToolStripMenuItem.Name = "删除选中ToolStripMenuItem"
        Me.删除选中ToolStripMenuItem.Text = "删除选中"
        Me.删除本页ToolStripMenuItem.Name = "删除本页ToolStripMenuItem"
        Me.删除本页ToolStripMenuItem.Text = "删除本页"
        '
        'ContextMenuStrip1托盘右键
        '
        Me.ContextMenuStrip1托盘右键.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.显示窗口ToolStripMenuItem, Me.帐号注册ToolStripMenuItem, Me.博文发布ToolStripMenuItem, Me.历史记录ToolStripMenuItem, Me.程序设置ToolStripMenuItem, Me.ToolStripMenuItem23, Me.直接退出程序ToolStripMenuItem})
        Me.ContextMenuStrip1托盘右键.Name = "ContextMenuStrip1托盘右键"
        Me.显示窗口ToolStripMenuItem.Name = "显示窗口ToolStripMenuItem"
        Me.显示窗口ToolStripMenuItem.Text = "显示窗口"
        Me.帐号注册ToolStripMenuItem.Name = "帐号注册ToolStripMenuItem"
        Me.帐号注册ToolStripMenuItem.Text = "帐号注册"
        Me.博文发布ToolStripMenuItem.Name = "博文发布ToolStripMenuItem"
        Me.博文发布ToolStripMenuItem.Text = "博文发布"
        Me.历史记录ToolStripMenuItem.Name = "历史记录ToolStripMenuItem"
        Me.历史记录ToolStripMenuItem.Text = "历史记录"
        Me.程序设置ToolStripMenuItem.Name = "程序设置ToolStripMenuItem"
        Me.程序设置ToolStripMenuItem.Text = "程序设置"
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        Me.直接退出程序ToolStripMenuItem.Name = "直接退出程序ToolStripMenuItem"
        Me.直接退出程序ToolStripMenuItem.Text = "直接退出程序"
        Me.Column1程序设置_连接关键字_序号.HeaderText = "序号"
        Me.Column1程序设置_连接关键字_序号.Name = "Column1程序设置_连接关键字_序号"
        Me.Column1程序设置_连接关键字_使用次数.HeaderText = "使用次数"
        Me.Column1程序设置_连接关键字_使用次数.Name = "Column1程序设置_连接关键字_使用次数"
        Me.Column1程序设置_连接关键字_关键字.HeaderText = "关键字"
        Me.Column1程序设置_连接关键字_关键字.Name = "Column1程序设置_连接关键字_关键字"
        Me.Column1程序设置_连接关键字_地址.HeaderText = "连接地址"
        Me.Column1程序设置_连接关键字_地址.Name = "Column1程序设置_连接关键字_地址"
        Me.Column1程序设置_连接关键字_id.HeaderText = "id"
        Me.Column1程序设置_连接关键字_id.Name = "Column1程序设置_连接关键字_id"
        Me.Column1程序设置_关键字_序号.HeaderText = "序号"
        Me.Column1程序设置_关键字_序号.Name = "Column1程序设置_关键字_序号"
        Me.Column1程序设置_关键字_使用次数.HeaderText = "使用次数"
        Me.Column1程序设置_关键字_使用次数.Name = "Column1程序设置_关键字_使用次数"
        Me.Column1程序设置_关键字_关键字.HeaderText = "关键字"
        Me.Column1程序设置_关键字_关键字.Name = "Column1程序设置_关键字_关键字"
        Me.Column1程序设置_关键字_id.HeaderText = "id"
        Me.Column1程序设置_关键字_id.Name = "Column1程序设置_关键字_id"
        Me.Column1程序设置_产品管理_序号.HeaderText = "序号"
        Me.Column1程序设置_产品管理_序号.Name = "Column1程序设置_产品管理_序号"
        Me.Column1程序设置_产品管理_名称.HeaderText = "名称"
        Me.Column1程序设置_产品管理_名称.Name = "Column1程序设置_产品管理_名称"
        Me.Column1程序设置_产品管理_使用次数.HeaderText = "使用次数"
        Me.Column1程序设置_产品管理_使用次数.Name = "Column1程序设置_产品管理_使用次数"
        Me.Column1程序设置_产品管理_购买地址.HeaderText = "购买地址"
        Me.Column1程序设置_产品管理_购买地址.Name = "big_linkurl"
        Me.Column1程序设置_产品管理_id.HeaderText = "id"
        Me.Column1程序设置_产品管理_id.Name = "id"
        Me.Column1程序设置_产品管理_图片地址.HeaderText = "图片地址"
        Me.Column1程序设置_产品管理_图片地址.Name = "c_linkurl"
        Me.Column1发布博文_确定发布.HeaderText = "确定发布"
        Me.Column1发布博文_确定发布.Name = "Column1发布博文_确定发布"
        Me.Column1发布博文_博文标题.DataPropertyName = "biaoti"
        Me.Column1发布博文_博文标题.HeaderText = "博文标题"
        Me.Column1发布博文_博文标题.Name = "Column1发布博文_博文标题"
        Me.Column1发布博文_分类.DataPropertyName = "分类名称"
        Me.Column1发布博文_分类.HeaderText = "分类"
        Me.Column1发布博文_分类.Name = "Column1发布博文_分类"
        Me.Column1发布博文_博文id.DataPropertyName = "postid"
        Me.Column1发布博文_博文id.HeaderText = "博文id"
        Me.Column1发布博文_博文id.Name = "Column1发布博文_博文id"
        Me.Column1发布博文_tag.DataPropertyName = "tag"
        Me.Column1发布博文_tag.HeaderText = "tag"
        Me.Column1发布博文_tag.Name = "Column1发布博文_tag"
        Me.Column1发布博文_调用关键字.DataPropertyName = "diaoyongguanjianzi"
        Me.Column1发布博文_调用关键字.HeaderText = "调用关键字"
        Me.Column1发布博文_调用关键字.Name = "Column1发布博文_调用关键字"
        Me.DataGridViewTextBoxColumn2历史记录_分类名称.HeaderText = "分类名称"
        Me.DataGridViewTextBoxColumn2历史记录_分类名称.Name = "DataGridViewTextBoxColumn2历史记录_分类名称"
        Me.Column1历史记录_发布帐号.HeaderText = "发布帐号"
        Me.Column1历史记录_发布帐号.Name = "Column1历史记录_发布帐号"
        Me.Column1历史记录_发布时间.HeaderText = "发布时间"
        Me.Column1历史记录_发布时间.Name = "Column1历史记录_发布时间"
        Me.DataGridViewTextBoxColumn1历史记录_标题.HeaderText = "标题"
        Me.DataGridViewTextBoxColumn1历史记录_标题.Name = "标题"
        Me.DataGridViewTextBoxColumn4历史记录_tag.HeaderText = "tag"
        Me.DataGridViewTextBoxColumn4历史记录_tag.Name = "DataGridViewTextBoxColumn4历史记录_tag"
        Me.Column1历史记录_博文地址.HeaderText = "博文地址"
        Me.Column1历史记录_博文地址.Name = "网址"
        Me.DataGridViewTextBoxColumn3历史记录_博文id.HeaderText = "博文id"
        Me.DataGridViewTextBoxColumn3历史记录_博文id.Name = "DataGridViewTextBoxColumn3历史记录_博文id"
        Me.DataGridViewTextBoxColumn3历史记录_使用次数.HeaderText = "使用次数"
        Me.DataGridViewTextBoxColumn3历史记录_使用次数.Name = "DataGridViewTextBoxColumn3历史记录_使用次数"
        Me.DataGridViewTextBoxColumn3历史记录_历史记录id.HeaderText = "历史记录id"
        Me.DataGridViewTextBoxColumn3历史记录_历史记录id.Name = "id"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1托盘右键
        Me.NotifyIcon1.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "淘宝客新浪博客群建器"
        '
        'Timer1定时关机
        '
        Me.Timer1定时关机.Interval = 60000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 670)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "淘宝客新浪博客群建器"
        CType(Me.DataGridView1程序配置_连接关键字, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1程序设置_关键字, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1程序设置_产品管理, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2帐号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1发布博文_博文列表, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1历史记录_博文列表, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1历史记录_分布框架.ResumeLayout(False)
        Me.Panel1历史记录_博文列表.ResumeLayout(False)
        Me.GroupBox1历史记录_分组.ResumeLayout(False)
        Me.Panel1发布博文_博文分页框架.ResumeLayout(False)
        Me.Panel1发布博文_帐号.ResumeLayout(False)
        Me.GroupBox1发布博文_帐号分组.ResumeLayout(False)
        Me.GroupBox1程序设置_产品管理.ResumeLayout(False)
        Me.GroupBox1程序设置_关键字.ResumeLayout(False)
        Me.GroupBox1程序设置_连接关键字.ResumeLayout(False)
        Me.GroupBox2程序设置_自定义尾部.ResumeLayout(False)
        Me.GroupBox1程序设置_自定义博文头部.ResumeLayout(False)
        Me.GroupBox1程序设置_添加统计代码.ResumeLayout(False)
        Me.TabPage1历史记录.ResumeLayout(False)
        Me.TabPage1博文发布.ResumeLayout(False)
        Me.TabPage2帐号注册.ResumeLayout(False)
        Me.TabPage1程序设置.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button2发布博文_分页_首页 As System.Windows.Forms.Button
    Friend WithEvents 修改选中产品ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除选中产品ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 全部清空产品ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button2程序设置_添加产品 As System.Windows.Forms.Button
    Friend WithEvents Button2_程序设置_从淘宝导入 As System.Windows.Forms.Button
    Friend WithEvents 查看百度收录ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 网址查看百度收录ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 在IEToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 在程序打开ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip1程序设置_产品管理 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextMenuStrip1发布博文_博文列表 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ContextMenuStrip1历史记录_博文列表 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DataGridView1发布博文_博文列表 As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents 留言管理ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 漫游登录ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Column1程序设置_连接关键字_序号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1程序设置_连接关键字_使用次数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1程序设置_连接关键字_关键字 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1程序设置_连接关键字_地址 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1程序设置_连接关键字_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1程序设置_关键字_序号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1程序设置_关键字_使用次数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1程序设置_关键字_关键字 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1程序设置_关键字_id As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
