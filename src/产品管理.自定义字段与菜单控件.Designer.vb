Partial Class 产品管理
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBox1自定义1 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox1自定义2 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBox1自定义3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1自定义4 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox1自定义5 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBox1自定义6 As System.Windows.Forms.TextBox
    Friend WithEvents Button1重置表单 As System.Windows.Forms.Button
    Friend WithEvents Button1确定添加 As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1产品分类 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 读取选中分类客户ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 修改选中分类ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 删除选中分类ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStrip1产品列表右键 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 修改选中产品ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 删除选中产品ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 清空所有产品ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1确定搜索 As System.Windows.Forms.Button
    Friend WithEvents TextBox1关键词 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CheckBox1包含子分类 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1色泽管理 As System.Windows.Forms.Button
    Friend WithEvents Button1产地管理 As System.Windows.Forms.Button
    Friend WithEvents Button1单位管理 As System.Windows.Forms.Button
    Friend WithEvents Button1规格管理 As System.Windows.Forms.Button
    Friend WithEvents Button1型号管理 As System.Windows.Forms.Button
    Friend WithEvents Button1供应商管理 As System.Windows.Forms.Button
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents Panel1分页 As System.Windows.Forms.Panel

End Class
