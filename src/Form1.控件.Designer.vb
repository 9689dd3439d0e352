Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents 删除选中订单ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 删除选中订单ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ToolStripStatusLabel1硬盘号 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label版本 As System.Windows.Forms.Label
    Friend WithEvents WebBrowser1tj As System.Windows.Forms.WebBrowser
    Friend WithEvents ToolStripStatusLabel1公告 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents WebBrowser1ad1 As System.Windows.Forms.WebBrowser
    Friend WithEvents ToolStripButton1程序注册 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents 反馈建议ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 程序注册ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 关于程序ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 使用教程ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 快递单打印软件ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel2联系我们 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Button1确定搜索 As System.Windows.Forms.Button
    Friend WithEvents TextBox1搜索单号 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2菜单背景 As System.Windows.Forms.PictureBox
    Friend WithEvents 交流论坛bbszj500comToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1数据库 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ComboBox1搜索字段 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1key As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1搜索结束日期 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1搜索开始日期 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel1搜索 As System.Windows.Forms.Panel
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1跳转 As System.Windows.Forms.Button
    Friend WithEvents TextBox1跳转 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label1页数统计 As System.Windows.Forms.Label
    Friend WithEvents Button1尾页 As System.Windows.Forms.Button
    Friend WithEvents Button1下一页 As System.Windows.Forms.Button
End Class
