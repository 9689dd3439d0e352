Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1数据库 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2联系我们 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1使用教程 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripButton1程序注册 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1硬盘号 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1公告 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1历史单据 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2打印单据 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1产品管理 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1客户管理 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1公司资料 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1员工管理 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1模板设置 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1系统设置 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.反馈建议ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.程序注册ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.关于程序ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.使用教程ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.快递单打印软件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.交流论坛bbszj500comToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.输入注册码ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.TabControl1历史单据 = New System.Windows.Forms.TabControl
        Me.TabPage1业务员 = New System.Windows.Forms.TabPage
        Me.TreeView1历史单据_业务员列表 = New System.Windows.Forms.TreeView
        Me.TabPage2客户订单 = New System.Windows.Forms.TabPage
        Me.Button1查找客户 = New System.Windows.Forms.Button
        Me.TextBox1查找客户 = New System.Windows.Forms.TextBox
        Me.TreeView1历史单据_客户列表 = New System.Windows.Forms.TreeView
        Me.TabPage1单据状态 = New System.Windows.Forms.TabPage
        Me.Button1确定搜索 = New System.Windows.Forms.Button
        Me.Button1历史_单据状态_默认打印单据 = New System.Windows.Forms.Button
        Me.TextBox1搜索单号 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button1历史_单据状态_今年打印单据 = New System.Windows.Forms.Button
        Me.Button1历史_单据状态_三月打印单据 = New System.Windows.Forms.Button
        Me.Button1历史_单据状态_本月打印单据 = New System.Windows.Forms.Button
        Me.Button1历史_单据状态_本周打印单据 = New System.Windows.Forms.Button
        Me.Button1历史_单据状态_昨天打印单据 = New System.Windows.Forms.Button
        Me.Button1历史_单据状态_今天打印单据 = New System.Windows.Forms.Button
        Me.Button1历史_单据状态_作废 = New System.Windows.Forms.Button
        Me.Button1历史_单据状态_签回 = New System.Windows.Forms.Button
        Me.Button1历史_单据状态_收款 = New System.Windows.Forms.Button
        Me.Panel2分页 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button1跳转 = New System.Windows.Forms.Button
        Me.TextBox1跳转 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label1页数统计 = New System.Windows.Forms.Label
        Me.Button1尾页 = New System.Windows.Forms.Button
        Me.Button1下一页 = New System.Windows.Forms.Button
        Me.Button1上一页 = New System.Windows.Forms.Button
        Me.Button1头页 = New System.Windows.Forms.Button
        Me.Panel1搜索 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.DateTimePicker1搜索结束日期 = New System.Windows.Forms.DateTimePicker
        Me.TextBox1key = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ComboBox1搜索字段 = New System.Windows.Forms.ComboBox
        Me.DateTimePicker1搜索开始日期 = New System.Windows.Forms.DateTimePicker
        Me.PictureBox2菜单背景 = New System.Windows.Forms.PictureBox
        Me.WebBrowser1ad1 = New System.Windows.Forms.WebBrowser
        Me.WebBrowser1tj = New System.Windows.Forms.WebBrowser
        Me.Label版本 = New System.Windows.Forms.Label
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Column1单号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2送货日期 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3单据状态 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4业务员 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1客户名称 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1联系人 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1手机 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1合计金额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1备注 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1订单id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1备注1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1备注2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1备注3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1备注4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1备注5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1备注6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.删除选中订单ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.删除选中订单ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.Panel1主程序 = New System.Windows.Forms.Panel
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TabControl1历史单据.SuspendLayout()
        Me.TabPage1业务员.SuspendLayout()
        Me.TabPage2客户订单.SuspendLayout()
        Me.TabPage1单据状态.SuspendLayout()
        Me.Panel2分页.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel1搜索.SuspendLayout()
        CType(Me.PictureBox2菜单背景, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel1主程序.SuspendLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.White
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1数据库, Me.ToolStripStatusLabel2联系我们, Me.ToolStripStatusLabel1使用教程, Me.ToolStripStatusLabel1, Me.ToolStripButton1程序注册, Me.ToolStripStatusLabel1硬盘号, Me.ToolStripStatusLabel1公告})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 528)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(920, 22)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1数据库
        '
        Me.ToolStripStatusLabel1数据库.ForeColor = System.Drawing.Color.BlueViolet
        Me.ToolStripStatusLabel1数据库.Name = "ToolStripStatusLabel1数据库"
        Me.ToolStripStatusLabel1数据库.Size = New System.Drawing.Size(110, 17)
        Me.ToolStripStatusLabel1数据库.Text = "（未初始化～"
        '
        'ToolStripStatusLabel2联系我们
        '
        Me.ToolStripStatusLabel2联系我们.Image = Global.振剑发货单打印软件.My.Resources.Resources.qq
        Me.ToolStripStatusLabel2联系我们.IsLink = True
        Me.ToolStripStatusLabel2联系我们.Name = "ToolStripStatusLabel2联系我们"
        Me.ToolStripStatusLabel2联系我们.Size = New System.Drawing.Size(72, 17)
        Me.ToolStripStatusLabel2联系我们.Text = "联系我们..."
        '
        'ToolStripStatusLabel1使用教程
        '
        Me.ToolStripStatusLabel1使用教程.Image = Global.振剑发货单打印软件.My.Resources.Resources.help1
        Me.ToolStripStatusLabel1使用教程.IsLink = True
        Me.ToolStripStatusLabel1使用教程.Name = "ToolStripStatusLabel1使用教程"
        Me.ToolStripStatusLabel1使用教程.Size = New System.Drawing.Size(72, 17)
        Me.ToolStripStatusLabel1使用教程.Text = "使用教程..."
        Me.ToolStripStatusLabel1使用教程.Visible = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.IsLink = True
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(189, 17)
        Me.ToolStripStatusLabel1.Text = "访问(bbs.example)..."
        '
        'ToolStripButton1程序注册
        '
        Me.ToolStripButton1程序注册.Image = Global.振剑发货单打印软件.My.Resources.Resources.zhuce
        Me.ToolStripButton1程序注册.IsLink = True
        Me.ToolStripButton1程序注册.Name = "ToolStripButton1程序注册"
        Me.ToolStripButton1程序注册.Size = New System.Drawing.Size(72, 17)
        Me.ToolStripButton1程序注册.Text = "程序注册..."
        '
        'ToolStripStatusLabel1硬盘号
        '
        Me.ToolStripStatusLabel1硬盘号.IsLink = True
        Me.ToolStripStatusLabel1硬盘号.Name = "ToolStripStatusLabel1硬盘号"
        Me.ToolStripStatusLabel1硬盘号.Size = New System.Drawing.Size(47, 17)
        Me.ToolStripStatusLabel1硬盘号.Text = "硬盘号"
        '
        'ToolStripStatusLabel1公告
        '
        Me.ToolStripStatusLabel1公告.IsLink = True
        Me.ToolStripStatusLabel1公告.Name = "ToolStripStatusLabel1公告"
        Me.ToolStripStatusLabel1公告.Size = New System.Drawing.Size(47, 17)
        Me.ToolStripStatusLabel1公告.Text = "软件公告"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1历史单据, Me.ToolStripButton2打印单据, Me.ToolStripButton1产品管理, Me.ToolStripButton1客户管理, Me.ToolStripButton1公司资料, Me.ToolStripButton1员工管理, Me.ToolStripButton1模板设置, Me.ToolStripButton1系统设置, Me.ToolStripButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(920, 72)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1历史单据
        '
        Me.ToolStripButton1历史单据.Image = Global.振剑发货单打印软件.My.Resources.Resources.recycle
        Me.ToolStripButton1历史单据.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1历史单据.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1历史单据.Name = "ToolStripButton1历史单据"
        Me.ToolStripButton1历史单据.Size = New System.Drawing.Size(84, 69)
        Me.ToolStripButton1历史单据.Text = "历史单据"
        Me.ToolStripButton1历史单据.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton2打印单据
        '
        Me.ToolStripButton2打印单据.Image = Global.振剑发货单打印软件.My.Resources.Resources.print
        Me.ToolStripButton2打印单据.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton2打印单据.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2打印单据.Name = "ToolStripButton2打印单据"
        Me.ToolStripButton2打印单据.Size = New System.Drawing.Size(84, 69)
        Me.ToolStripButton2打印单据.Text = "打印单据"
        Me.ToolStripButton2打印单据.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton1产品管理
        '
        Me.ToolStripButton1产品管理.Image = Global.振剑发货单打印软件.My.Resources.Resources.shopping
        Me.ToolStripButton1产品管理.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1产品管理.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1产品管理.Name = "ToolStripButton1产品管理"
        Me.ToolStripButton1产品管理.Size = New System.Drawing.Size(84, 69)
        Me.ToolStripButton1产品管理.Text = "产品管理"
        Me.ToolStripButton1产品管理.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton1客户管理
        '
        Me.ToolStripButton1客户管理.Image = Global.振剑发货单打印软件.My.Resources.Resources.customers
        Me.ToolStripButton1客户管理.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1客户管理.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1客户管理.Name = "ToolStripButton1客户管理"
        Me.ToolStripButton1客户管理.Size = New System.Drawing.Size(84, 69)
        Me.ToolStripButton1客户管理.Text = "客户管理"
        Me.ToolStripButton1客户管理.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton1公司资料
        '
        Me.ToolStripButton1公司资料.Image = Global.振剑发货单打印软件.My.Resources.Resources.info
        Me.ToolStripButton1公司资料.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1公司资料.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1公司资料.Name = "ToolStripButton1公司资料"
        Me.ToolStripButton1公司资料.Size = New System.Drawing.Size(84, 69)
        Me.ToolStripButton1公司资料.Text = "公司资料"
        Me.ToolStripButton1公司资料.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton1员工管理
        '
        Me.ToolStripButton1员工管理.Image = Global.振剑发货单打印软件.My.Resources.Resources.emp
        Me.ToolStripButton1员工管理.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1员工管理.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1员工管理.Name = "ToolStripButton1员工管理"
        Me.ToolStripButton1员工管理.Size = New System.Drawing.Size(96, 69)
        Me.ToolStripButton1员工管理.Text = "员工及权限管理"
        Me.ToolStripButton1员工管理.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton1模板设置
        '
        Me.ToolStripButton1模板设置.Image = Global.振剑发货单打印软件.My.Resources.Resources.muban
        Me.ToolStripButton1模板设置.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1模板设置.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1模板设置.Name = "ToolStripButton1模板设置"
        Me.ToolStripButton1模板设置.Size = New System.Drawing.Size(84, 69)
        Me.ToolStripButton1模板设置.Text = "模板设置"
        Me.ToolStripButton1模板设置.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton1系统设置
        '
        Me.ToolStripButton1系统设置.Image = Global.振剑发货单打印软件.My.Resources.Resources.conf
        Me.ToolStripButton1系统设置.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1系统设置.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1系统设置.Name = "ToolStripButton1系统设置"
        Me.ToolStripButton1系统设置.Size = New System.Drawing.Size(84, 69)
        Me.ToolStripButton1系统设置.Text = "系统设置"
        Me.ToolStripButton1系统设置.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.反馈建议ToolStripMenuItem, Me.程序注册ToolStripMenuItem, Me.关于程序ToolStripMenuItem, Me.使用教程ToolStripMenuItem, Me.快递单打印软件ToolStripMenuItem, Me.交流论坛bbszj500comToolStripMenuItem, Me.输入注册码ToolStripMenuItem})
        Me.ToolStripButton1.Image = Global.振剑发货单打印软件.My.Resources.Resources.help
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(93, 69)
        Me.ToolStripButton1.Text = "帮助"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        '反馈建议ToolStripMenuItem
        '
        Me.反馈建议ToolStripMenuItem.Image = Global.振剑发货单打印软件.My.Resources.Resources.qq
        Me.反馈建议ToolStripMenuItem.Name = "反馈建议ToolStripMenuItem"
        Me.反馈建议ToolStripMenuItem.Size = New System.Drawing.Size(371, 22)
        Me.反馈建议ToolStripMenuItem.Text = "联系我们..."
        '
        '程序注册ToolStripMenuItem
        '
        Me.程序注册ToolStripMenuItem.Image = Global.振剑发货单打印软件.My.Resources.Resources.zhuce1
        Me.程序注册ToolStripMenuItem.Name = "程序注册ToolStripMenuItem"
        Me.程序注册ToolStripMenuItem.Size = New System.Drawing.Size(371, 22)
        Me.程序注册ToolStripMenuItem.Text = "程序注册..."
        Me.程序注册ToolStripMenuItem.Visible = False
        '
        '关于程序ToolStripMenuItem
        '
        Me.关于程序ToolStripMenuItem.Image = Global.振剑发货单打印软件.My.Resources.Resources.help
        Me.关于程序ToolStripMenuItem.Name = "关于程序ToolStripMenuItem"
        Me.关于程序ToolStripMenuItem.Size = New System.Drawing.Size(371, 22)
        Me.关于程序ToolStripMenuItem.Text = "关于程序 Release 1.01.20111019.01"
        '
        '使用教程ToolStripMenuItem
        '
        Me.使用教程ToolStripMenuItem.Image = Global.振剑发货单打印软件.My.Resources.Resources.howto
        Me.使用教程ToolStripMenuItem.Name = "使用教程ToolStripMenuItem"
        Me.使用教程ToolStripMenuItem.Size = New System.Drawing.Size(371, 22)
        Me.使用教程ToolStripMenuItem.Text = "使用教程(敬请期待)..."
        '
        '快递单打印软件ToolStripMenuItem
        '
        Me.快递单打印软件ToolStripMenuItem.Image = Global.振剑发货单打印软件.My.Resources.Resources.print1
        Me.快递单打印软件ToolStripMenuItem.Name = "快递单打印软件ToolStripMenuItem"
        Me.快递单打印软件ToolStripMenuItem.Size = New System.Drawing.Size(371, 22)
        Me.快递单打印软件ToolStripMenuItem.Text = "免费下载另一个共享程序:送货单打印软件V1.0乐"
        '
        '交流论坛bbszj500comToolStripMenuItem
        '
        Me.交流论坛bbszj500comToolStripMenuItem.Image = Global.振剑发货单打印软件.My.Resources.Resources.bbs
        Me.交流论坛bbszj500comToolStripMenuItem.Name = "交流论坛bbszj500comToolStripMenuItem"
        Me.交流论坛bbszj500comToolStripMenuItem.Size = New System.Drawing.Size(371, 22)
        Me.交流论坛bbszj500comToolStripMenuItem.Text = "交流论坛(bbs.example)..."
        '
        '输入注册码ToolStripMenuItem
        '
        Me.输入注册码ToolStripMenuItem.Image = Global.振剑发货单打印软件.My.Resources.Resources.ipu
        Me.输入注册码ToolStripMenuItem.Name = "输入注册码ToolStripMenuItem"
        Me.输入注册码ToolStripMenuItem.Size = New System.Drawing.Size(371, 22)
        Me.输入注册码ToolStripMenuItem.Text = "输入注册码"
        Me.输入注册码ToolStripMenuItem.Visible = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TabControl1历史单据)
        Me.SplitContainer1.Panel1MinSize = 8
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel2分页)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1搜索)
        Me.SplitContainer1.Panel2.Controls.Add(Me.PictureBox2菜单背景)
        Me.SplitContainer1.Panel2.Controls.Add(Me.WebBrowser1ad1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.WebBrowser1tj)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label版本)
        Me.SplitContainer1.Panel2.Controls.Add(Me.DataGridView1)
        Me.SplitContainer1.Size = New System.Drawing.Size(920, 456)
        Me.SplitContainer1.SplitterDistance = 180
        Me.SplitContainer1.SplitterWidth = 8
        Me.SplitContainer1.TabIndex = 2
        '
        'TabControl1历史单据
        '
        Me.TabControl1历史单据.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1历史单据.Controls.Add(Me.TabPage1业务员)
        Me.TabControl1历史单据.Controls.Add(Me.TabPage2客户订单)
        Me.TabControl1历史单据.Controls.Add(Me.TabPage1单据状态)
        Me.TabControl1历史单据.Location = New System.Drawing.Point(3, 3)
        Me.TabControl1历史单据.Name = "TabControl1历史单据"
        Me.TabControl1历史单据.SelectedIndex = 0
        Me.TabControl1历史单据.Size = New System.Drawing.Size(174, 453)
        Me.TabControl1历史单据.TabIndex = 0
        '
        'TabPage1业务员
        '
        Me.TabPage1业务员.Controls.Add(Me.TreeView1历史单据_业务员列表)
        Me.TabPage1业务员.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1业务员.Name = "TabPage1业务员"
        Me.TabPage1业务员.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1业务员.Size = New System.Drawing.Size(166, 427)
        Me.TabPage1业务员.TabIndex = 0
        Me.TabPage1业务员.Text = "业务员列表"
        Me.TabPage1业务员.UseVisualStyleBackColor = True
        '
        'TreeView1历史单据_业务员列表
        '
        Me.TreeView1历史单据_业务员列表.BackColor = System.Drawing.Color.AliceBlue
        Me.TreeView1历史单据_业务员列表.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1历史单据_业务员列表.Location = New System.Drawing.Point(3, 3)
        Me.TreeView1历史单据_业务员列表.Name = "TreeView1历史单据_业务员列表"
        Me.TreeView1历史单据_业务员列表.Size = New System.Drawing.Size(160, 421)
        Me.TreeView1历史单据_业务员列表.TabIndex = 0
        '
        'TabPage2客户订单
        '
        Me.TabPage2客户订单.Controls.Add(Me.Button1查找客户)
        Me.TabPage2客户订单.Controls.Add(Me.TextBox1查找客户)
        Me.TabPage2客户订单.Controls.Add(Me.TreeView1历史单据_客户列表)
        Me.TabPage2客户订单.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2客户订单.Name = "TabPage2客户订单"
        Me.TabPage2客户订单.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2客户订单.Size = New System.Drawing.Size(166, 427)
        Me.TabPage2客户订单.TabIndex = 1
        Me.TabPage2客户订单.Text = "客户列表"
        Me.TabPage2客户订单.UseVisualStyleBackColor = True
        '
        'Button1查找客户
        '
        Me.Button1查找客户.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1查找客户.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.sea_btn
        Me.Button1查找客户.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1查找客户.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1查找客户.Image = Global.振剑发货单打印软件.My.Resources.Resources.sea
        Me.Button1查找客户.Location = New System.Drawing.Point(113, 1)
        Me.Button1查找客户.Name = "Button1查找客户"
        Me.Button1查找客户.Size = New System.Drawing.Size(47, 23)
        Me.Button1查找客户.TabIndex = 2
        Me.Button1查找客户.UseVisualStyleBackColor = True
        '
        'TextBox1查找客户
        '
        Me.TextBox1查找客户.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1查找客户.Location = New System.Drawing.Point(6, 3)
        Me.TextBox1查找客户.Name = "TextBox1查找客户"
        Me.TextBox1查找客户.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1查找客户.TabIndex = 1
        '
        'TreeView1历史单据_客户列表
        '
        Me.TreeView1历史单据_客户列表.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TreeView1历史单据_客户列表.BackColor = System.Drawing.Color.AliceBlue
        Me.TreeView1历史单据_客户列表.Location = New System.Drawing.Point(6, 30)
        Me.TreeView1历史单据_客户列表.Name = "TreeView1历史单据_客户列表"
        Me.TreeView1历史单据_客户列表.Size = New System.Drawing.Size(154, 391)
        Me.TreeView1历史单据_客户列表.TabIndex = 0
        '
        'TabPage1单据状态
        '
        Me.TabPage1单据状态.BackColor = System.Drawing.Color.AliceBlue
        Me.TabPage1单据状态.Controls.Add(Me.Button1确定搜索)
        Me.TabPage1单据状态.Controls.Add(Me.Button1历史_单据状态_默认打印单据)
        Me.TabPage1单据状态.Controls.Add(Me.TextBox1搜索单号)
        Me.TabPage1单据状态.Controls.Add(Me.Label1)
        Me.TabPage1单据状态.Controls.Add(Me.Button1历史_单据状态_今年打印单据)
        Me.TabPage1单据状态.Controls.Add(Me.Button1历史_单据状态_三月打印单据)
        Me.TabPage1单据状态.Controls.Add(Me.Button1历史_单据状态_本月打印单据)
        Me.TabPage1单据状态.Controls.Add(Me.Button1历史_单据状态_本周打印单据)
        Me.TabPage1单据状态.Controls.Add(Me.Button1历史_单据状态_昨天打印单据)
        Me.TabPage1单据状态.Controls.Add(Me.Button1历史_单据状态_今天打印单据)
        Me.TabPage1单据状态.Controls.Add(Me.Button1历史_单据状态_作废)
        Me.TabPage1单据状态.Controls.Add(Me.Button1历史_单据状态_签回)
        Me.TabPage1单据状态.Controls.Add(Me.Button1历史_单据状态_收款)
        Me.TabPage1单据状态.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1单据状态.Name = "TabPage1单据状态"
        Me.TabPage1单据状态.Size = New System.Drawing.Size(166, 427)
        Me.TabPage1单据状态.TabIndex = 2
        Me.TabPage1单据状态.Text = "自定义时间"
        '
        'Button1确定搜索
        '
        Me.Button1确定搜索.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.sea_btn
        Me.Button1确定搜索.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1确定搜索.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1确定搜索.ForeColor = System.Drawing.Color.White
        Me.Button1确定搜索.Image = Global.振剑发货单打印软件.My.Resources.Resources.sea
        Me.Button1确定搜索.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1确定搜索.Location = New System.Drawing.Point(136, 3)
        Me.Button1确定搜索.Name = "Button1确定搜索"
        Me.Button1确定搜索.Size = New System.Drawing.Size(27, 23)
        Me.Button1确定搜索.TabIndex = 2
        Me.Button1确定搜索.Text = "搜"
        Me.Button1确定搜索.UseVisualStyleBackColor = True
        '
        'Button1历史_单据状态_默认打印单据
        '
        Me.Button1历史_单据状态_默认打印单据.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1历史_单据状态_默认打印单据.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.sea_btn2
        Me.Button1历史_单据状态_默认打印单据.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1历史_单据状态_默认打印单据.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1历史_单据状态_默认打印单据.ForeColor = System.Drawing.Color.White
        Me.Button1历史_单据状态_默认打印单据.Location = New System.Drawing.Point(5, 276)
        Me.Button1历史_单据状态_默认打印单据.Name = "Button1历史_单据状态_默认打印单据"
        Me.Button1历史_单据状态_默认打印单据.Size = New System.Drawing.Size(158, 23)
        Me.Button1历史_单据状态_默认打印单据.TabIndex = 0
        Me.Button1历史_单据状态_默认打印单据.Text = "默认时间【超过今天3个月】"
        Me.Button1历史_单据状态_默认打印单据.UseVisualStyleBackColor = True
        '
        'TextBox1搜索单号
        '
        Me.TextBox1搜索单号.Location = New System.Drawing.Point(34, 3)
        Me.TextBox1搜索单号.Name = "TextBox1搜索单号"
        Me.TextBox1搜索单号.Size = New System.Drawing.Size(96, 21)
        Me.TextBox1搜索单号.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "单号:"
        '
        'Button1历史_单据状态_今年打印单据
        '
        Me.Button1历史_单据状态_今年打印单据.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1历史_单据状态_今年打印单据.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.sea_btn
        Me.Button1历史_单据状态_今年打印单据.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1历史_单据状态_今年打印单据.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1历史_单据状态_今年打印单据.ForeColor = System.Drawing.Color.White
        Me.Button1历史_单据状态_今年打印单据.Location = New System.Drawing.Point(5, 249)
        Me.Button1历史_单据状态_今年打印单据.Name = "Button1历史_单据状态_今年打印单据"
        Me.Button1历史_单据状态_今年打印单据.Size = New System.Drawing.Size(158, 23)
        Me.Button1历史_单据状态_今年打印单据.TabIndex = 0
        Me.Button1历史_单据状态_今年打印单据.Text = "今年"
        Me.Button1历史_单据状态_今年打印单据.UseVisualStyleBackColor = True
        '
        'Button1历史_单据状态_三月打印单据
        '
        Me.Button1历史_单据状态_三月打印单据.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1历史_单据状态_三月打印单据.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.sea_btn
        Me.Button1历史_单据状态_三月打印单据.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1历史_单据状态_三月打印单据.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1历史_单据状态_三月打印单据.ForeColor = System.Drawing.Color.White
        Me.Button1历史_单据状态_三月打印单据.Location = New System.Drawing.Point(5, 222)
        Me.Button1历史_单据状态_三月打印单据.Name = "Button1历史_单据状态_三月打印单据"
        Me.Button1历史_单据状态_三月打印单据.Size = New System.Drawing.Size(158, 23)
        Me.Button1历史_单据状态_三月打印单据.TabIndex = 0
        Me.Button1历史_单据状态_三月打印单据.Text = "最近三个月"
        Me.Button1历史_单据状态_三月打印单据.UseVisualStyleBackColor = True
        '
        'Button1历史_单据状态_本月打印单据
        '
        Me.Button1历史_单据状态_本月打印单据.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1历史_单据状态_本月打印单据.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.sea_btn
        Me.Button1历史_单据状态_本月打印单据.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1历史_单据状态_本月打印单据.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1历史_单据状态_本月打印单据.ForeColor = System.Drawing.Color.White
        Me.Button1历史_单据状态_本月打印单据.Location = New System.Drawing.Point(5, 195)
        Me.Button1历史_单据状态_本月打印单据.Name = "Button1历史_单据状态_本月打印单据"
        Me.Button1历史_单据状态_本月打印单据.Size = New System.Drawing.Size(158, 23)
        Me.Button1历史_单据状态_本月打印单据.TabIndex = 0
        Me.Button1历史_单据状态_本月打印单据.Text = "本月"
        Me.Button1历史_单据状态_本月打印单据.UseVisualStyleBackColor = True
        '
        'Button1历史_单据状态_本周打印单据
        '
        Me.Button1历史_单据状态_本周打印单据.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1历史_单据状态_本周打印单据.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.sea_btn3
        Me.Button1历史_单据状态_本周打印单据.ForeColor = System.Drawing.Color.Navy
        Me.Button1历史_单据状态_本周打印单据.Location = New System.Drawing.Point(5, 168)
        Me.Button1历史_单据状态_本周打印单据.Name = "Button1历史_单据状态_本周打印单据"
        Me.Button1历史_单据状态_本周打印单据.Size = New System.Drawing.Size(158, 23)
        Me.Button1历史_单据状态_本周打印单据.TabIndex = 0
        Me.Button1历史_单据状态_本周打印单据.Text = "本周"
        Me.Button1历史_单据状态_本周打印单据.UseVisualStyleBackColor = True
        '
        'Button1历史_单据状态_昨天打印单据
        '
        Me.Button1历史_单据状态_昨天打印单据.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1历史_单据状态_昨天打印单据.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.sea_btn2
        Me.Button1历史_单据状态_昨天打印单据.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1历史_单据状态_昨天打印单据.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1历史_单据状态_昨天打印单据.ForeColor = System.Drawing.Color.White
        Me.Button1历史_单据状态_昨天打印单据.Location = New System.Drawing.Point(5, 141)
        Me.Button1历史_单据状态_昨天打印单据.Name = "Button1历史_单据状态_昨天打印单据"
        Me.Button1历史_单据状态_昨天打印单据.Size = New System.Drawing.Size(158, 23)
        Me.Button1历史_单据状态_昨天打印单据.TabIndex = 0
        Me.Button1历史_单据状态_昨天打印单据.Text = "昨天以前"
        Me.Button1历史_单据状态_昨天打印单据.UseVisualStyleBackColor = True
        '
        'Button1历史_单据状态_今天打印单据
        '
        Me.Button1历史_单据状态_今天打印单据.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1历史_单据状态_今天打印单据.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.sea_btn2
        Me.Button1历史_单据状态_今天打印单据.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1历史_单据状态_今天打印单据.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1历史_单据状态_今天打印单据.ForeColor = System.Drawing.Color.White
        Me.Button1历史_单据状态_今天打印单据.Location = New System.Drawing.Point(5, 114)
        Me.Button1历史_单据状态_今天打印单据.Name = "Button1历史_单据状态_今天打印单据"
        Me.Button1历史_单据状态_今天打印单据.Size = New System.Drawing.Size(158, 23)
        Me.Button1历史_单据状态_今天打印单据.TabIndex = 0
        Me.Button1历史_单据状态_今天打印单据.Text = "今天"
        Me.Button1历史_单据状态_今天打印单据.UseVisualStyleBackColor = True
        '
        'Button1历史_单据状态_作废
        '
        Me.Button1历史_单据状态_作废.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1历史_单据状态_作废.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.sea_btn
        Me.Button1历史_单据状态_作废.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1历史_单据状态_作废.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1历史_单据状态_作废.ForeColor = System.Drawing.Color.White
        Me.Button1历史_单据状态_作废.Location = New System.Drawing.Point(5, 87)
        Me.Button1历史_单据状态_作废.Name = "Button1历史_单据状态_作废"
        Me.Button1历史_单据状态_作废.Size = New System.Drawing.Size(158, 23)
        Me.Button1历史_单据状态_作废.TabIndex = 0
        Me.Button1历史_单据状态_作废.Text = "作废(订单)"
        Me.Button1历史_单据状态_作废.UseVisualStyleBackColor = True
        '
        'Button1历史_单据状态_签回
        '
        Me.Button1历史_单据状态_签回.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1历史_单据状态_签回.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.sea_btn
        Me.Button1历史_单据状态_签回.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1历史_单据状态_签回.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1历史_单据状态_签回.ForeColor = System.Drawing.Color.White
        Me.Button1历史_单据状态_签回.Location = New System.Drawing.Point(5, 60)
        Me.Button1历史_单据状态_签回.Name = "Button1历史_单据状态_签回"
        Me.Button1历史_单据状态_签回.Size = New System.Drawing.Size(158, 23)
        Me.Button1历史_单据状态_签回.TabIndex = 0
        Me.Button1历史_单据状态_签回.Text = "出货完成(待收款)"
        Me.Button1历史_单据状态_签回.UseVisualStyleBackColor = True
        '
        'Button1历史_单据状态_收款
        '
        Me.Button1历史_单据状态_收款.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1历史_单据状态_收款.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.sea_btn
        Me.Button1历史_单据状态_收款.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1历史_单据状态_收款.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1历史_单据状态_收款.ForeColor = System.Drawing.Color.White
        Me.Button1历史_单据状态_收款.Location = New System.Drawing.Point(5, 33)
        Me.Button1历史_单据状态_收款.Name = "Button1历史_单据状态_收款"
        Me.Button1历史_单据状态_收款.Size = New System.Drawing.Size(158, 23)
        Me.Button1历史_单据状态_收款.TabIndex = 0
        Me.Button1历史_单据状态_收款.Text = "已收款(订单)"
        Me.Button1历史_单据状态_收款.UseVisualStyleBackColor = True
        '
        'Panel2分页
        '
        Me.Panel2分页.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2分页.BackColor = System.Drawing.Color.LightCyan
        Me.Panel2分页.Controls.Add(Me.Panel1)
        Me.Panel2分页.Location = New System.Drawing.Point(0, 425)
        Me.Panel2分页.Name = "Panel2分页"
        Me.Panel2分页.Size = New System.Drawing.Size(732, 29)
        Me.Panel2分页.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Panel1.BackColor = System.Drawing.Color.LightCyan
        Me.Panel1.Controls.Add(Me.Button1跳转)
        Me.Panel1.Controls.Add(Me.TextBox1跳转)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.Label1页数统计)
        Me.Panel1.Controls.Add(Me.Button1尾页)
        Me.Panel1.Controls.Add(Me.Button1下一页)
        Me.Panel1.Controls.Add(Me.Button1上一页)
        Me.Panel1.Controls.Add(Me.Button1头页)
        Me.Panel1.Location = New System.Drawing.Point(81, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(604, 28)
        Me.Panel1.TabIndex = 13
        '
        'Button1跳转
        '
        Me.Button1跳转.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.sea_btn1
        Me.Button1跳转.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1跳转.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1跳转.ForeColor = System.Drawing.Color.White
        Me.Button1跳转.Location = New System.Drawing.Point(546, 2)
        Me.Button1跳转.Name = "Button1跳转"
        Me.Button1跳转.Size = New System.Drawing.Size(49, 23)
        Me.Button1跳转.TabIndex = 9
        Me.Button1跳转.Text = "GO"
        Me.Button1跳转.UseVisualStyleBackColor = True
        '
        'TextBox1跳转
        '
        Me.TextBox1跳转.Location = New System.Drawing.Point(494, 3)
        Me.TextBox1跳转.Name = "TextBox1跳转"
        Me.TextBox1跳转.Size = New System.Drawing.Size(50, 21)
        Me.TextBox1跳转.TabIndex = 8
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.Navy
        Me.Label29.Location = New System.Drawing.Point(462, 7)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(35, 12)
        Me.Label29.TabIndex = 7
        Me.Label29.Text = "跳转:"
        '
        'Label1页数统计
        '
        Me.Label1页数统计.AutoSize = True
        Me.Label1页数统计.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1页数统计.ForeColor = System.Drawing.Color.Navy
        Me.Label1页数统计.Location = New System.Drawing.Point(5, 8)
        Me.Label1页数统计.Name = "Label1页数统计"
        Me.Label1页数统计.Size = New System.Drawing.Size(35, 12)
        Me.Label1页数统计.TabIndex = 6
        Me.Label1页数统计.Text = "4条/4"
        '
        'Button1尾页
        '
        Me.Button1尾页.BackgroundImage = CType(resources.GetObject("Button1尾页.BackgroundImage"), System.Drawing.Image)
        Me.Button1尾页.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1尾页.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1尾页.ForeColor = System.Drawing.Color.White
        Me.Button1尾页.Location = New System.Drawing.Point(387, 2)
        Me.Button1尾页.Name = "Button1尾页"
        Me.Button1尾页.Size = New System.Drawing.Size(70, 23)
        Me.Button1尾页.TabIndex = 5
        Me.Button1尾页.Text = "尾页"
        Me.Button1尾页.UseVisualStyleBackColor = True
        '
        'Button1下一页
        '
        Me.Button1下一页.BackgroundImage = CType(resources.GetObject("Button1下一页.BackgroundImage"), System.Drawing.Image)
        Me.Button1下一页.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1下一页.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1下一页.ForeColor = System.Drawing.Color.White
        Me.Button1下一页.Location = New System.Drawing.Point(316, 2)
        Me.Button1下一页.Name = "Button1下一页"
        Me.Button1下一页.Size = New System.Drawing.Size(70, 23)
        Me.Button1下一页.TabIndex = 4
        Me.Button1下一页.Text = "下一页"
        Me.Button1下一页.UseVisualStyleBackColor = True
        '
        'Button1上一页
        '
        Me.Button1上一页.BackgroundImage = CType(resources.GetObject("Button1上一页.BackgroundImage"), System.Drawing.Image)
        Me.Button1上一页.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1上一页.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1上一页.ForeColor = System.Drawing.Color.White
        Me.Button1上一页.Location = New System.Drawing.Point(245, 2)
        Me.Button1上一页.Name = "Button1上一页"
        Me.Button1上一页.Size = New System.Drawing.Size(70, 23)
        Me.Button1上一页.TabIndex = 3
        Me.Button1上一页.Text = "上一页"
        Me.Button1上一页.UseVisualStyleBackColor = True
        '
        'Button1头页
        '
        Me.Button1头页.BackgroundImage = CType(resources.GetObject("Button1头页.BackgroundImage"), System.Drawing.Image)
        Me.Button1头页.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1头页.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1头页.ForeColor = System.Drawing.Color.White
        Me.Button1头页.Location = New System.Drawing.Point(174, 2)
        Me.Button1头页.Name = "Button1头页"
        Me.Button1头页.Size = New System.Drawing.Size(70, 23)
        Me.Button1头页.TabIndex = 2
        Me.Button1头页.Text = "头页"
        Me.Button1头页.UseVisualStyleBackColor = True
        '
        'Panel1搜索
        '
        Me.Panel1搜索.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1搜索.Controls.Add(Me.Label2)
        Me.Panel1搜索.Controls.Add(Me.DateTimePicker1搜索结束日期)
        Me.Panel1搜索.Controls.Add(Me.TextBox1key)
        Me.Panel1搜索.Controls.Add(Me.Label3)
        Me.Panel1搜索.Controls.Add(Me.ComboBox1搜索字段)
        Me.Panel1搜索.Controls.Add(Me.DateTimePicker1搜索开始日期)
        Me.Panel1搜索.Location = New System.Drawing.Point(26, 89)
        Me.Panel1搜索.Name = "Panel1搜索"
        Me.Panel1搜索.Size = New System.Drawing.Size(726, 32)
        Me.Panel1搜索.TabIndex = 10
        Me.Panel1搜索.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Image = Global.振剑发货单打印软件.My.Resources.Resources.sea
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(3, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "搜索 从:"
        '
        'DateTimePicker1搜索结束日期
        '
        Me.DateTimePicker1搜索结束日期.Checked = False
        Me.DateTimePicker1搜索结束日期.CustomFormat = "yyyy-MM-dd"
        Me.DateTimePicker1搜索结束日期.Location = New System.Drawing.Point(506, 5)
        Me.DateTimePicker1搜索结束日期.Name = "DateTimePicker1搜索结束日期"
        Me.DateTimePicker1搜索结束日期.ShowCheckBox = True
        Me.DateTimePicker1搜索结束日期.Size = New System.Drawing.Size(120, 21)
        Me.DateTimePicker1搜索结束日期.TabIndex = 9
        '
        'TextBox1key
        '
        Me.TextBox1key.Location = New System.Drawing.Point(60, 4)
        Me.TextBox1key.Name = "TextBox1key"
        Me.TextBox1key.Size = New System.Drawing.Size(206, 21)
        Me.TextBox1key.TabIndex = 5
        Me.TextBox1key.Text = "请输入关键字"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(490, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(11, 12)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "到"
        '
        'ComboBox1搜索字段
        '
        Me.ComboBox1搜索字段.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1搜索字段.FormattingEnabled = True
        Me.ComboBox1搜索字段.Items.AddRange(New Object() {"单号 ", "日期", "业务员", "客户", "联系人", "电话,手机", "产品", "总金额", "付款状态", "发货状态", "物流名称", "物流单号", "客户备注", "配送地址"})
        Me.ComboBox1搜索字段.Location = New System.Drawing.Point(267, 5)
        Me.ComboBox1搜索字段.Name = "ComboBox1搜索字段"
        Me.ComboBox1搜索字段.Size = New System.Drawing.Size(100, 20)
        Me.ComboBox1搜索字段.TabIndex = 6
        '
        'DateTimePicker1搜索开始日期
        '
        Me.DateTimePicker1搜索开始日期.Checked = False
        Me.DateTimePicker1搜索开始日期.CustomFormat = "yyyy-MM-dd"
        Me.DateTimePicker1搜索开始日期.Location = New System.Drawing.Point(373, 5)
        Me.DateTimePicker1搜索开始日期.Name = "DateTimePicker1搜索开始日期"
        Me.DateTimePicker1搜索开始日期.ShowCheckBox = True
        Me.DateTimePicker1搜索开始日期.Size = New System.Drawing.Size(115, 21)
        Me.DateTimePicker1搜索开始日期.TabIndex = 7
        '
        'PictureBox2菜单背景
        '
        Me.PictureBox2菜单背景.Image = Global.振剑发货单打印软件.My.Resources.Resources.btnpannel_bg
        Me.PictureBox2菜单背景.Location = New System.Drawing.Point(113, 242)
        Me.PictureBox2菜单背景.Name = "PictureBox2菜单背景"
        Me.PictureBox2菜单背景.Size = New System.Drawing.Size(100, 50)
        Me.PictureBox2菜单背景.TabIndex = 3
        Me.PictureBox2菜单背景.TabStop = False
        Me.PictureBox2菜单背景.Visible = False
        '
        'WebBrowser1ad1
        '
        Me.WebBrowser1ad1.Location = New System.Drawing.Point(8, 186)
        Me.WebBrowser1ad1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1ad1.Name = "WebBrowser1ad1"
        Me.WebBrowser1ad1.ScriptErrorsSuppressed = True
        Me.WebBrowser1ad1.ScrollBarsEnabled = False
        Me.WebBrowser1ad1.Size = New System.Drawing.Size(33, 20)
        Me.WebBrowser1ad1.TabIndex = 2
        Me.WebBrowser1ad1.Visible = False
        '
        'WebBrowser1tj
        '
        Me.WebBrowser1tj.Location = New System.Drawing.Point(39, 160)
        Me.WebBrowser1tj.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1tj.Name = "WebBrowser1tj"
        Me.WebBrowser1tj.ScriptErrorsSuppressed = True
        Me.WebBrowser1tj.ScrollBarsEnabled = False
        Me.WebBrowser1tj.Size = New System.Drawing.Size(33, 20)
        Me.WebBrowser1tj.TabIndex = 2
        Me.WebBrowser1tj.Visible = False
        '
        'Label版本
        '
        Me.Label版本.AutoSize = True
        Me.Label版本.Location = New System.Drawing.Point(49, 136)
        Me.Label版本.Name = "Label版本"
        Me.Label版本.Size = New System.Drawing.Size(35, 12)
        Me.Label版本.TabIndex = 1
        Me.Label版本.Text = "v1.21"
        Me.Label版本.Visible = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.AliceBlue
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1单号, Me.Column2送货日期, Me.Column3单据状态, Me.Column4业务员, Me.Column1客户名称, Me.Column1联系人, Me.Column1手机, Me.Column1合计金额, Me.Column1备注, Me.Column1订单id, Me.Column1备注1, Me.Column1备注2, Me.Column1备注3, Me.Column1备注4, Me.Column1备注5, Me.Column1备注6})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.Location = New System.Drawing.Point(0, 3)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(732, 421)
        Me.DataGridView1.TabIndex = 0
        '
        'Column1单号
        '
        Me.Column1单号.HeaderText = "单号"
        Me.Column1单号.MinimumWidth = 80
        Me.Column1单号.Name = "Column1单号"
        Me.Column1单号.ReadOnly = True
        Me.Column1单号.Width = 90
        '
        'Column2送货日期
        '
        Me.Column2送货日期.HeaderText = "送货日期"
        Me.Column2送货日期.Name = "Column2送货日期"
        Me.Column2送货日期.ReadOnly = True
        Me.Column2送货日期.Width = 70
        '
        'Column3单据状态
        '
        Me.Column3单据状态.HeaderText = "单据状态"
        Me.Column3单据状态.Name = "Column3单据状态"
        Me.Column3单据状态.ReadOnly = True
        Me.Column3单据状态.Width = 70
        '
        'Column4业务员
        '
        Me.Column4业务员.HeaderText = "业务员"
        Me.Column4业务员.Name = "Column4业务员"
        Me.Column4业务员.ReadOnly = True
        Me.Column4业务员.Width = 70
        '
        'Column1客户名称
        '
        Me.Column1客户名称.HeaderText = "客户名称"
        Me.Column1客户名称.MinimumWidth = 120
        Me.Column1客户名称.Name = "Column1客户名称"
        Me.Column1客户名称.ReadOnly = True
        Me.Column1客户名称.Width = 140
        '
        'Column1联系人
        '
        Me.Column1联系人.HeaderText = "联系人"
        Me.Column1联系人.Name = "Column1联系人"
        Me.Column1联系人.ReadOnly = True
        Me.Column1联系人.Width = 70
        '
        'Column1手机
        '
        Me.Column1手机.HeaderText = "手机"
        Me.Column1手机.Name = "Column1手机"
        Me.Column1手机.ReadOnly = True
        Me.Column1手机.Width = 80
        '
        'Column1合计金额
        '
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.Column1合计金额.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column1合计金额.HeaderText = "合计金额"
        Me.Column1合计金额.Name = "Column1合计金额"
        Me.Column1合计金额.ReadOnly = True
        Me.Column1合计金额.Width = 70
        '
        'Column1备注
        '
        Me.Column1备注.HeaderText = "客户备注"
        Me.Column1备注.MinimumWidth = 50
        Me.Column1备注.Name = "Column1备注"
        Me.Column1备注.ReadOnly = True
        '
        'Column1订单id
        '
        Me.Column1订单id.HeaderText = "id"
        Me.Column1订单id.Name = "Column1订单id"
        Me.Column1订单id.ReadOnly = True
        Me.Column1订单id.Visible = False
        '
        'Column1备注1
        '
        Me.Column1备注1.HeaderText = "外发客户备注"
        Me.Column1备注1.Name = "Column1备注1"
        '
        'Column1备注2
        '
        Me.Column1备注2.HeaderText = "机打备注1"
        Me.Column1备注2.Name = "Column1备注2"
        '
        'Column1备注3
        '
        Me.Column1备注3.HeaderText = "机打备注2"
        Me.Column1备注3.Name = "Column1备注3"
        '
        'Column1备注4
        '
        Me.Column1备注4.HeaderText = "机打备注3"
        Me.Column1备注4.Name = "Column1备注4"
        '
        'Column1备注5
        '
        Me.Column1备注5.HeaderText = "机打备注4"
        Me.Column1备注5.Name = "Column1备注5"
        '
        'Column1备注6
        '
        Me.Column1备注6.HeaderText = "机打备注5"
        Me.Column1备注6.Name = "Column1备注6"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.删除选中订单ToolStripMenuItem, Me.ToolStripMenuItem1, Me.删除选中订单ToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(173, 54)
        '
        '删除选中订单ToolStripMenuItem
        '
        Me.删除选中订单ToolStripMenuItem.Image = Global.振剑发货单打印软件.My.Resources.Resources.delord
        Me.删除选中订单ToolStripMenuItem.Name = "删除选中订单ToolStripMenuItem"
        Me.删除选中订单ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.删除选中订单ToolStripMenuItem.Text = "删除选中订单"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(169, 6)
        '
        '删除选中订单ToolStripMenuItem1
        '
        Me.删除选中订单ToolStripMenuItem1.Image = Global.振剑发货单打印软件.My.Resources.Resources.cajunping_RC1
        Me.删除选中订单ToolStripMenuItem1.Name = "删除选中订单ToolStripMenuItem1"
        Me.删除选中订单ToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.删除选中订单ToolStripMenuItem1.Text = "复制表格内容"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'Panel1主程序
        '
        Me.Panel1主程序.BackColor = System.Drawing.Color.Transparent
        Me.Panel1主程序.Controls.Add(Me.SplitContainer1)
        Me.Panel1主程序.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1主程序.Location = New System.Drawing.Point(0, 72)
        Me.Panel1主程序.Name = "Panel1主程序"
        Me.Panel1主程序.Size = New System.Drawing.Size(920, 456)
        Me.Panel1主程序.TabIndex = 4
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "仔仔"
        Me.NotifyIcon1.Visible = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.default_bg
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(920, 550)
        Me.Controls.Add(Me.Panel1主程序)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "振剑发货软件"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.TabControl1历史单据.ResumeLayout(False)
        Me.TabPage1业务员.ResumeLayout(False)
        Me.TabPage2客户订单.ResumeLayout(False)
        Me.TabPage2客户订单.PerformLayout()
        Me.TabPage1单据状态.ResumeLayout(False)
        Me.TabPage1单据状态.PerformLayout()
        Me.Panel2分页.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel1搜索.ResumeLayout(False)
        Me.Panel1搜索.PerformLayout()
        CType(Me.PictureBox2菜单背景, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel1主程序.ResumeLayout(False)
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
