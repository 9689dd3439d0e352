<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 客户管理
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1添加客户 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1客户列表 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1客户分类 As System.Windows.Forms.GroupBox
    Friend WithEvents TreeView1客户分类 As System.Windows.Forms.TreeView
    Friend WithEvents DataGridView1客户列表 As System.Windows.Forms.DataGridView
    Friend WithEvents Button1添加分类 As System.Windows.Forms.Button
    Friend WithEvents Button1关闭添加客户 As System.Windows.Forms.Button
    Friend WithEvents Button1显示添加客户 As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1客户分类 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 修改选中分类ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 删除选中分类ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 读取选中分类客户ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1客户名称 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1拼音编码 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1所属分类 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1所属业务员 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox1联系人 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox1手机 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1电话 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox1传真 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox1QQ As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox1email As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1网站 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox1地址 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox1法人代表 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1银行帐号 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox1开户银行 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox1注册资金 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1公司类型 As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBox1备注 As System.Windows.Forms.TextBox
    Friend WithEvents Button1确定添加 As System.Windows.Forms.Button
    Friend WithEvents Button1重置表单 As System.Windows.Forms.Button
    Friend WithEvents TextBox1自定义3 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBox1自定义2 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox1自定义1 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBox1自定义6 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TextBox1自定义5 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextBox1自定义4 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBox1开户名称 As System.Windows.Forms.TextBox
    Friend WithEvents Button1读取所有客户 As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1客户列表右键 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 修改选中客户ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 删除选中客户ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TextBox1关键词 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Button1确定搜索 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CheckBox1包含子分类 As System.Windows.Forms.CheckBox
    Friend WithEvents Column1序号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1客户编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1客户名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1拼音编码 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1业务员 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1所属类别 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1所属类别id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1联系人 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1手机 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1传真 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1电话 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1地址 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1QQ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1邮箱 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1网站 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1公司类型 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1法人代表 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1开户银行 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1开户名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1银行帐号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1注册资金 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1备注 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button1批量导入客户 As System.Windows.Forms.Button
End Class
