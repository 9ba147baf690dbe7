Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripMenuItem21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label5发布博文_管理智能伪原创 As System.Windows.Forms.Label
    Friend WithEvents Column1发布博文_确定发布 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column1发布博文_博文标题 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1发布博文_分类 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1发布博文_博文id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1发布博文_tag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1发布博文_调用关键字 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label5待发布 As System.Windows.Forms.Label
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents 建议反馈ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 程序说明ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBox1完毕关闭电脑 As System.Windows.Forms.CheckBox
    Friend WithEvents Timer1定时关机 As System.Windows.Forms.Timer
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip1托盘右键 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 显示窗口ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 帐号注册ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 博文发布ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 历史记录ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 程序设置ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 直接退出程序ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1历史记录_分布框架 As System.Windows.Forms.Panel
    Friend WithEvents Button2历史记录_分页_首页 As System.Windows.Forms.Button
    Friend WithEvents Button2历史记录_分页_下一页 As System.Windows.Forms.Button
    Friend WithEvents Button2历史记录_分页_上一页 As System.Windows.Forms.Button
    Friend WithEvents Button2历史记录_分页_最后一页 As System.Windows.Forms.Button
    Friend WithEvents Label5历史记录_分页_统计 As System.Windows.Forms.Label
    Friend WithEvents Label5历史记录_分页_分页统计 As System.Windows.Forms.Label
    Friend WithEvents Panel1发布博文_博文分页框架 As System.Windows.Forms.Panel
    Friend WithEvents Button2发布博文_分页_上一页 As System.Windows.Forms.Button
    Friend WithEvents Button2发布博文_博文分页_下一页 As System.Windows.Forms.Button
    Friend WithEvents Button2发布博文_博文分页_尾页 As System.Windows.Forms.Button
    Friend WithEvents Button2发布博文_添加博文 As System.Windows.Forms.Button
End Class
