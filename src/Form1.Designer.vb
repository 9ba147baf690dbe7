Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 刷新分类ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1发布博文_帐号 As System.Windows.Forms.Panel
    Friend WithEvents DataGridView2帐号 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1发布博文_帐号分组 As System.Windows.Forms.GroupBox
    Friend WithEvents TreeView1发布博文_帐号分组 As System.Windows.Forms.TreeView
    Friend WithEvents 文章转移ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContextMenuStrip1发布博文_帐号分组 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem8博文发布_帐号_帐号转移 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip1发布博文_帐号右键 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 添加帐号ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 帐号修改ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除帐号ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 删除全部帐号ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBox1帐号注册_帐号问号 As System.Windows.Forms.PictureBox
    Friend WithEvents Button2帐号注册_手工添加帐号 As System.Windows.Forms.Button
    Friend WithEvents Button2帐号注册_开始注册 As System.Windows.Forms.Button
    Friend WithEvents TextBox1发布博文_实时状况 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1间隔时间 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1发布博文_在文章头添加信息 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1发布博文_在文章尾添加信息 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1发布博文_随机插入关键字 As System.Windows.Forms.CheckBox

End Class
