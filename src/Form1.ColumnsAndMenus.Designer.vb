Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label9程序设置_自定义图片地址 As System.Windows.Forms.Label
    Friend WithEvents TextBox1程序设置_自定义图片地址 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1打开51LA As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolStripMenuItem24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 删除选中ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除本页ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataGridViewTextBoxColumn2历史记录_分类名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1历史记录_发布帐号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1历史记录_发布时间 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1历史记录_标题 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4历史记录_tag As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1历史记录_博文地址 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3历史记录_博文id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3历史记录_使用次数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3历史记录_历史记录id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 勾选选中博文ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Column1程序设置_产品管理_序号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1程序设置_产品管理_名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1程序设置_产品管理_使用次数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1程序设置_产品管理_购买地址 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1程序设置_产品管理_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1程序设置_产品管理_图片地址 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents WebBrowser1tj As System.Windows.Forms.WebBrowser
    Friend WithEvents 版本 As System.Windows.Forms.Label
    Friend WithEvents WebBrowser1ad1 As System.Windows.Forms.WebBrowser
    Friend WithEvents 硬盘号ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 程序注册ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
