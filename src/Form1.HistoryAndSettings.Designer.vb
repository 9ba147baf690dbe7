Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel1历史记录_博文列表 As System.Windows.Forms.Panel
    Friend WithEvents DataGridView1历史记录_博文列表 As System.Windows.Forms.DataGridView
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox1历史记录_分组 As System.Windows.Forms.GroupBox
    Friend WithEvents TreeView1历史记录_分组 As System.Windows.Forms.TreeView
    Friend WithEvents GroupBox1程序设置_添加统计代码 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1程序设置_统计代码 As System.Windows.Forms.TextBox
    Friend WithEvents Button2程序设置_确定添加统计代码 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2程序设置_自定义尾部 As System.Windows.Forms.GroupBox
    Friend WithEvents Button3程序设置_自定义尾部 As System.Windows.Forms.Button
    Friend WithEvents TextBox4程序设置_自定义尾部 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1程序设置_自定义博文头部 As System.Windows.Forms.GroupBox
    Friend WithEvents Button2程序设置_自定义博文头部 As System.Windows.Forms.Button
    Friend WithEvents TextBox1程序设置_自定义博文头部 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1程序设置_统计代码示例 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5发布博文_成功发布统计 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1程序设置_连接关键字 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1程序配置_连接关键字 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1程序设置_产品管理 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1程序设置_产品管理 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1程序设置_关键字 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1程序设置_关键字 As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuStrip1程序设置_连接关键字 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 添加连接关键字ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 修改选中关键字ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除选中关键字ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 全部删除ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip1程序设置_关键字 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 从搜索引擎抓取关键字ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
