Partial Class 客户管理
    Inherits System.Windows.Forms.Form

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(客户管理))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1客户分类 = New System.Windows.Forms.GroupBox
        Me.CheckBox1包含子分类 = New System.Windows.Forms.CheckBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Button1添加分类 = New System.Windows.Forms.Button
        Me.TreeView1客户分类 = New System.Windows.Forms.TreeView
        Me.ContextMenuStrip1客户分类 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.读取选中分类客户ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.修改选中分类ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.删除选中分类ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox1客户列表 = New System.Windows.Forms.GroupBox
        Me.Button1批量导入客户 = New System.Windows.Forms.Button
        Me.Button1确定搜索 = New System.Windows.Forms.Button
        Me.TextBox1关键词 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Button1读取所有客户 = New System.Windows.Forms.Button
        Me.Button1显示添加客户 = New System.Windows.Forms.Button
        Me.DataGridView1客户列表 = New System.Windows.Forms.DataGridView
        Me.Column1序号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1客户编号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1客户名称 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1拼音编码 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1业务员 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1所属类别 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1所属类别id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1联系人 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1手机 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1传真 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1电话 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1地址 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1QQ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1邮箱 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1网站 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1公司类型 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1法人代表 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1开户银行 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1开户名称 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1银行帐号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1注册资金 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1备注 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1自定义1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1自定义2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1自定义3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1自定义4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1自定义5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1自定义6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip1客户列表右键 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.修改选中客户ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.删除选中客户ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox1添加客户 = New System.Windows.Forms.GroupBox
        Me.TextBox1开户名称 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.TextBox1自定义6 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.TextBox1自定义5 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.TextBox1自定义4 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.TextBox1自定义3 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.TextBox1自定义2 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.TextBox1自定义1 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Button1重置表单 = New System.Windows.Forms.Button
        Me.Button1确定添加 = New System.Windows.Forms.Button
        Me.TextBox1备注 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.ComboBox1公司类型 = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.TextBox1注册资金 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.TextBox1开户银行 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TextBox1银行帐号 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TextBox1法人代表 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextBox1地址 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBox1网站 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBox1email = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBox1QQ = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBox1传真 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBox1电话 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox1手机 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox1联系人 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.ComboBox1所属业务员 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.ComboBox1所属分类 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox1拼音编码 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox1客户名称 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button1关闭添加客户 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox1客户分类.SuspendLayout()
        Me.ContextMenuStrip1客户分类.SuspendLayout()
        Me.GroupBox1客户列表.SuspendLayout()
        CType(Me.DataGridView1客户列表, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1客户列表右键.SuspendLayout()
        Me.GroupBox1添加客户.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.GroupBox1客户分类)
        Me.Panel1.Controls.Add(Me.GroupBox1客户列表)
        Me.Panel1.Controls.Add(Me.GroupBox1添加客户)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(920, 550)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1客户分类
        '
        Me.GroupBox1客户分类.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1客户分类.Controls.Add(Me.CheckBox1包含子分类)
        Me.GroupBox1客户分类.Controls.Add(Me.Label26)
        Me.GroupBox1客户分类.Controls.Add(Me.Button1添加分类)
        Me.GroupBox1客户分类.Controls.Add(Me.TreeView1客户分类)
        Me.GroupBox1客户分类.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1客户分类.Name = "GroupBox1客户分类"
        Me.GroupBox1客户分类.Size = New System.Drawing.Size(179, 526)
        Me.GroupBox1客户分类.TabIndex = 1
        Me.GroupBox1客户分类.TabStop = False
        Me.GroupBox1客户分类.Text = "客户分类"
        '
        'CheckBox1包含子分类
        '
        Me.CheckBox1包含子分类.AutoSize = True
        Me.CheckBox1包含子分类.Location = New System.Drawing.Point(8, 64)
        Me.CheckBox1包含子分类.Name = "CheckBox1包含子分类"
        Me.CheckBox1包含子分类.Size = New System.Drawing.Size(162, 16)
        Me.CheckBox1包含子分类.TabIndex = 49
        Me.CheckBox1包含子分类.Text = "读客户资料时包含子分类"
        Me.CheckBox1包含子分类.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(6, 46)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(161, 12)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "(右键点击分类进行相关操作)"
        '
        'Button1添加分类
        '
        Me.Button1添加分类.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.内置按钮样式
        Me.Button1添加分类.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1添加分类.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1添加分类.ForeColor = System.Drawing.Color.White
        Me.Button1添加分类.Image = Global.振剑发货单打印软件.My.Resources.Resources.按钮_添加
        Me.Button1添加分类.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1添加分类.Location = New System.Drawing.Point(6, 18)
        Me.Button1添加分类.Name = "Button1添加分类"
        Me.Button1添加分类.Size = New System.Drawing.Size(167, 23)
        Me.Button1添加分类.TabIndex = 1
        Me.Button1添加分类.Text = "添加客户分类"
        Me.Button1添加分类.UseVisualStyleBackColor = True
        '
        'TreeView1客户分类
        '
        Me.TreeView1客户分类.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)), System.Windows.Forms.AnchorStyles)
        Me.TreeView1客户分类.ContextMenuStrip = Me.ContextMenuStrip1客户分类
        Me.TreeView1客户分类.Location = New System.Drawing.Point(6, 83)
        Me.TreeView1客户分类.Name = "TreeView1客户分类"
        Me.TreeView1客户分类.Size = New System.Drawing.Size(167, 437)
        Me.TreeView1客户分类.TabIndex = 0
        '
        'ContextMenuStrip1客户分类
        '
        Me.ContextMenuStrip1客户分类.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.读取选中分类客户ToolStripMenuItem, Me.修改选中分类ToolStripMenuItem, Me.ToolStripMenuItem1, Me.删除选中分类ToolStripMenuItem})
        Me.ContextMenuStrip1客户分类.Name = "ContextMenuStrip1客户分类"
        Me.ContextMenuStrip1客户分类.Size = New System.Drawing.Size(173, 76)
        '
        '读取选中分类客户ToolStripMenuItem
        '
        Me.读取选中分类客户ToolStripMenuItem.Image = Global.振剑发货单打印软件.My.Resources.Resources.工具栏_查询
        Me.读取选中分类客户ToolStripMenuItem.Name = "读取选中分类客户ToolStripMenuItem"
        Me.读取选中分类客户ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.读取选中分类客户ToolStripMenuItem.Text = "1.读取选中分类客户"
        '
        '修改选中分类ToolStripMenuItem
        '
        Me.修改选中分类ToolStripMenuItem.Image = Global.振剑发货单打印软件.My.Resources.Resources.按钮_编辑
        Me.修改选中分类ToolStripMenuItem.Name = "修改选中分类ToolStripMenuItem"
        Me.修改选中分类ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.修改选中分类ToolStripMenuItem.Text = "2.修改选中分类"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(169, 6)
        '
        '删除选中分类ToolStripMenuItem
        '
        Me.删除选中分类ToolStripMenuItem.Image = Global.振剑发货单打印软件.My.Resources.Resources.工具右键_删除
        Me.删除选中分类ToolStripMenuItem.Name = "删除选中分类ToolStripMenuItem"
        Me.删除选中分类ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.删除选中分类ToolStripMenuItem.Text = "4.删除选中分类"
        '
        'GroupBox1客户列表
        '
        Me.GroupBox1客户列表.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1客户列表.Controls.Add(Me.Button1批量导入客户)
        Me.GroupBox1客户列表.Controls.Add(Me.Button1确定搜索)
        Me.GroupBox1客户列表.Controls.Add(Me.TextBox1关键词)
        Me.GroupBox1客户列表.Controls.Add(Me.Label27)
        Me.GroupBox1客户列表.Controls.Add(Me.Button1读取所有客户)
        Me.GroupBox1客户列表.Controls.Add(Me.Button1显示添加客户)
        Me.GroupBox1客户列表.Controls.Add(Me.DataGridView1客户列表)
        Me.GroupBox1客户列表.Location = New System.Drawing.Point(197, 313)
        Me.GroupBox1客户列表.Name = "GroupBox1客户列表"
        Me.GroupBox1客户列表.Size = New System.Drawing.Size(711, 225)
        Me.GroupBox1客户列表.TabIndex = 0
        Me.GroupBox1客户列表.TabStop = False
        Me.GroupBox1客户列表.Text = "客户列表"
        '
        'Button1批量导入客户
        '
        Me.Button1批量导入客户.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1批量导入客户.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.内置按钮样式1
        Me.Button1批量导入客户.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1批量导入客户.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1批量导入客户.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1批量导入客户.Location = New System.Drawing.Point(594, 12)
        Me.Button1批量导入客户.Name = "Button1批量导入客户"
        Me.Button1批量导入客户.Size = New System.Drawing.Size(114, 23)
        Me.Button1批量导入客户.TabIndex = 6
        Me.Button1批量导入客户.Text = "批量导入客户资料"
        Me.Button1批量导入客户.UseVisualStyleBackColor = True
        '
        'Button1确定搜索
        '
        Me.Button1确定搜索.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1确定搜索.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.内置按钮样式
        Me.Button1确定搜索.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1确定搜索.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1确定搜索.ForeColor = System.Drawing.Color.White
        Me.Button1确定搜索.Image = Global.振剑发货单打印软件.My.Resources.Resources.按钮_搜索
        Me.Button1确定搜索.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1确定搜索.Location = New System.Drawing.Point(325, 12)
        Me.Button1确定搜索.Name = "Button1确定搜索"
        Me.Button1确定搜索.Size = New System.Drawing.Size(92, 23)
        Me.Button1确定搜索.TabIndex = 5
        Me.Button1确定搜索.Text = "确定搜索"
        Me.Button1确定搜索.UseVisualStyleBackColor = True
        '
        'TextBox1关键词
        '
        Me.TextBox1关键词.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1关键词.Location = New System.Drawing.Point(59, 14)
        Me.TextBox1关键词.Name = "TextBox1关键词"
        Me.TextBox1关键词.Size = New System.Drawing.Size(260, 21)
        Me.TextBox1关键词.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.TextBox1关键词, "支持客户名称、拼音编码、号码、地址的模糊搜索。")
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(6, 17)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(47, 12)
        Me.Label27.TabIndex = 3
        Me.Label27.Text = "关键词"
        '
        'Button1读取所有客户
        '
        Me.Button1读取所有客户.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1读取所有客户.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.内置按钮样式2
        Me.Button1读取所有客户.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1读取所有客户.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1读取所有客户.ForeColor = System.Drawing.Color.White
        Me.Button1读取所有客户.Image = Global.振剑发货单打印软件.My.Resources.Resources.工具栏_查询
        Me.Button1读取所有客户.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1读取所有客户.Location = New System.Drawing.Point(419, 12)
        Me.Button1读取所有客户.Name = "Button1读取所有客户"
        Me.Button1读取所有客户.Size = New System.Drawing.Size(103, 23)
        Me.Button1读取所有客户.TabIndex = 2
        Me.Button1读取所有客户.Text = "读取所有客户"
        Me.Button1读取所有客户.UseVisualStyleBackColor = True
        '
        'Button1显示添加客户
        '
        Me.Button1显示添加客户.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1显示添加客户.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.内置按钮样式4
        Me.Button1显示添加客户.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1显示添加客户.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1显示添加客户.ForeColor = System.Drawing.Color.White
        Me.Button1显示添加客户.Location = New System.Drawing.Point(524, 12)
        Me.Button1显示添加客户.Name = "Button1显示添加客户"
        Me.Button1显示添加客户.Size = New System.Drawing.Size(68, 23)
        Me.Button1显示添加客户.TabIndex = 1
        Me.Button1显示添加客户.Text = "添加客户"
        Me.Button1显示添加客户.UseVisualStyleBackColor = True
        Me.Button1显示添加客户.Visible = False
        '
        'DataGridView1客户列表
        '
        Me.DataGridView1客户列表.AllowUserToAddRows = False
        Me.DataGridView1客户列表.AllowUserToDeleteRows = False
        Me.DataGridView1客户列表.AllowUserToResizeRows = False
        Me.DataGridView1客户列表.Anchor = CType((((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Top) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1客户列表.BackgroundColor = System.Drawing.Color.AliceBlue
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1客户列表.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1客户列表.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1客户列表.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1序号, Me.Column1客户编号, Me.Column1客户名称, Me.Column1拼音编码, Me.Column1业务员, Me.Column1所属类别, Me.Column1所属类别id, Me.Column1联系人, Me.Column1手机, Me.Column1传真, Me.Column1电话, Me.Column1地址, Me.Column1QQ, Me.Column1邮箱, Me.Column1网站, Me.Column1公司类型, Me.Column1法人代表, Me.Column1开户银行, Me.Column1开户名称, Me.Column1银行帐号, Me.Column1注册资金, Me.Column1备注, Me.Column1自定义1, Me.Column1自定义2, Me.Column1自定义3, Me.Column1自定义4, Me.Column1自定义5, Me.Column1自定义6})
        Me.DataGridView1客户列表.ContextMenuStrip = Me.ContextMenuStrip1客户列表右键
        Me.DataGridView1客户列表.Location = New System.Drawing.Point(3, 41)
        Me.DataGridView1客户列表.Name = "DataGridView1客户列表"
        Me.DataGridView1客户列表.ReadOnly = True
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1客户列表.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridView1客户列表.RowHeadersVisible = False
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridView1客户列表.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridView1客户列表.RowTemplate.Height = 23
        Me.DataGridView1客户列表.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1客户列表.Size = New System.Drawing.Size(705, 178)
        Me.DataGridView1客户列表.TabIndex = 0
        '
        'Column1序号
        '
        Me.Column1序号.Frozen = True
        Me.Column1序号.HeaderText = "序号"
        Me.Column1序号.Name = "Column1序号"
        Me.Column1序号.ReadOnly = True
        Me.Column1序号.Width = 50
        '
        'Column1客户编号
        '
        Me.Column1客户编号.Frozen = True
        Me.Column1客户编号.HeaderText = "客户编号"
        Me.Column1客户编号.Name = "Column1客户编号"
        Me.Column1客户编号.ReadOnly = True
        Me.Column1客户编号.Visible = False
        Me.Column1客户编号.Width = 60
        '
        'Column1客户名称
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Column1客户名称.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column1客户名称.Frozen = True
        Me.Column1客户名称.HeaderText = "客户名称"
        Me.Column1客户名称.Name = "Column1客户名称"
        Me.Column1客户名称.ReadOnly = True
        '
        'Column1拼音编码
        '
        DataGridViewCellStyle11.NullValue = Nothing
        Me.Column1拼音编码.DefaultCellStyle = DataGridViewCellStyle11
        Me.Column1拼音编码.HeaderText = "拼音编码"
        Me.Column1拼音编码.Name = "Column1拼音编码"
        Me.Column1拼音编码.ReadOnly = True
        '
        'Column1业务员
        '
        Me.Column1业务员.HeaderText = "业务员"
        Me.Column1业务员.Name = "Column1业务员"
        Me.Column1业务员.ReadOnly = True
        Me.Column1业务员.Width = 80
        '
        'Column1所属类别
        '
        Me.Column1所属类别.HeaderText = "所属类别"
        Me.Column1所属类别.Name = "Column1所属类别"
        Me.Column1所属类别.ReadOnly = True
        '
        'Column1所属类别id
        '
        Me.Column1所属类别id.HeaderText = "所属类别id"
        Me.Column1所属类别id.Name = "Column1所属类别id"
        Me.Column1所属类别id.ReadOnly = True
        Me.Column1所属类别id.Visible = False
        '
        'Column1联系人
        '
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Column1联系人.DefaultCellStyle = DataGridViewCellStyle13
        Me.Column1联系人.HeaderText = "联系人"
        Me.Column1联系人.Name = "Column1联系人"
        Me.Column1联系人.ReadOnly = True
        '
        'Column1手机
        '
        Me.Column1手机.HeaderText = "手机"
        Me.Column1手机.Name = "Column1手机"
        Me.Column1手机.ReadOnly = True
        '
        'Column1传真
        '
        Me.Column1传真.HeaderText = "传真"
        Me.Column1传真.Name = "Column1传真"
        Me.Column1传真.ReadOnly = True
        '
        'Column1电话
        '
        Me.Column1电话.HeaderText = "电话"
        Me.Column1电话.Name = "Column1电话"
        Me.Column1电话.ReadOnly = True
        '
        'Column1地址
        '
        Me.Column1地址.HeaderText = "地址"
        Me.Column1地址.Name = "Column1地址"
        Me.Column1地址.ReadOnly = True
        '
        'Column1QQ
        '
        DataGridViewCellStyle12.NullValue = Nothing
        Me.Column1QQ.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column1QQ.HeaderText = "QQ"
        Me.Column1QQ.Name = "Column1QQ"
        Me.Column1QQ.ReadOnly = True
        '
        'Column1邮箱
        '
        Me.Column1邮箱.HeaderText = "邮箱"
        Me.Column1邮箱.Name = "Column1邮箱"
        Me.Column1邮箱.ReadOnly = True
        '
        'Column1网站
        '
        Me.Column1网站.HeaderText = "网站"
        Me.Column1网站.Name = "Column1网站"
        Me.Column1网站.ReadOnly = True
        '
        'Column1公司类型
        '
        Me.Column1公司类型.HeaderText = "公司类型"
        Me.Column1公司类型.Name = "Column1公司类型"
        Me.Column1公司类型.ReadOnly = True
        '
        'Column1法人代表
        '
        Me.Column1法人代表.HeaderText = "法人代表"
        Me.Column1法人代表.Name = "Column1法人代表"
        Me.Column1法人代表.ReadOnly = True
        '
        'Column1开户银行
        '
        Me.Column1开户银行.HeaderText = "开户银行"
        Me.Column1开户银行.Name = "Column1开户银行"
        Me.Column1开户银行.ReadOnly = True
        '
        'Column1开户名称
        '
        Me.Column1开户名称.HeaderText = "开户名称"
        Me.Column1开户名称.Name = "Column1开户名称"
        Me.Column1开户名称.ReadOnly = True
        '
        'Column1银行帐号
        '
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Column1银行帐号.DefaultCellStyle = DataGridViewCellStyle14
        Me.Column1银行帐号.HeaderText = "银行帐号"
        Me.Column1银行帐号.Name = "Column1银行帐号"
        Me.Column1银行帐号.ReadOnly = True
        '
        'Column1注册资金
        '
        DataGridViewCellStyle16.Format = "N1"
        DataGridViewCellStyle16.NullValue = Nothing
        Me.Column1注册资金.DefaultCellStyle = DataGridViewCellStyle16
        Me.Column1注册资金.HeaderText = "注册资金"
        Me.Column1注册资金.Name = "Column1注册资金"
        Me.Column1注册资金.ReadOnly = True
        '
        'Column1备注
        '
        Me.Column1备注.HeaderText = "备注"
        Me.Column1备注.Name = "Column1备注"
        Me.Column1备注.ReadOnly = True
        '
        'Column1自定义1
        '
        Me.Column1自定义1.HeaderText = "自定义1"
        Me.Column1自定义1.Name = "Column1自定义1"
        Me.Column1自定义1.ReadOnly = True
        '
        'Column1自定义2
        '
        Me.Column1自定义2.HeaderText = "自定义2"
        Me.Column1自定义2.Name = "Column1自定义2"
        Me.Column1自定义2.ReadOnly = True
        '
        'Column1自定义3
        '
        Me.Column1自定义3.HeaderText = "自定义3"
        Me.Column1自定义3.Name = "Column1自定义3"
        Me.Column1自定义3.ReadOnly = True
        '
        'Column1自定义4
        '
        Me.Column1自定义4.HeaderText = "自定义4"
        Me.Column1自定义4.Name = "Column1自定义4"
        Me.Column1自定义4.ReadOnly = True
        '
        'Column1自定义5
        '
        Me.Column1自定义5.HeaderText = "自定义5"
        Me.Column1自定义5.Name = "Column1自定义5"
        Me.Column1自定义5.ReadOnly = True
        '
        'Column1自定义6
        '
        Me.Column1自定义6.HeaderText = "自定义6"
        Me.Column1自定义6.Name = "Column1自定义6"
        Me.Column1自定义6.ReadOnly = True
        '
        'ContextMenuStrip1客户列表右键
        '
        Me.ContextMenuStrip1客户列表右键.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.修改选中客户ToolStripMenuItem, Me.ToolStripMenuItem2, Me.删除选中客户ToolStripMenuItem})
        Me.ContextMenuStrip1客户列表右键.Name = "ContextMenuStrip1客户列表右键"
        Me.ContextMenuStrip1客户列表右键.Size = New System.Drawing.Size(205, 54)
        '
        '修改选中客户ToolStripMenuItem
        '
        Me.修改选中客户ToolStripMenuItem.Image = Global.振剑发货单打印软件.My.Resources.Resources.按钮_编辑
        Me.修改选中客户ToolStripMenuItem.Name = "修改选中客户ToolStripMenuItem"
        Me.修改选中客户ToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.修改选中客户ToolStripMenuItem.Text = "1.双击或右键修改选中客户资料"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(201, 6)
        '
        '删除选中客户ToolStripMenuItem
        '
        Me.删除选中客户ToolStripMenuItem.Image = Global.振剑发货单打印软件.My.Resources.Resources.工具右键_删除
        Me.删除选中客户ToolStripMenuItem.Name = "删除选中客户ToolStripMenuItem"
        Me.删除选中客户ToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.删除选中客户ToolStripMenuItem.Text = "2.删除选中客户资料"
        '
        'GroupBox1添加客户
        '
        Me.GroupBox1添加客户.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1添加客户.Controls.Add(Me.TextBox1开户名称)
        Me.GroupBox1添加客户.Controls.Add(Me.Label25)
        Me.GroupBox1添加客户.Controls.Add(Me.TextBox1自定义6)
        Me.GroupBox1添加客户.Controls.Add(Me.Label24)
        Me.GroupBox1添加客户.Controls.Add(Me.TextBox1自定义5)
        Me.GroupBox1添加客户.Controls.Add(Me.Label23)
        Me.GroupBox1添加客户.Controls.Add(Me.TextBox1自定义4)
        Me.GroupBox1添加客户.Controls.Add(Me.Label22)
        Me.GroupBox1添加客户.Controls.Add(Me.TextBox1自定义3)
        Me.GroupBox1添加客户.Controls.Add(Me.Label21)
        Me.GroupBox1添加客户.Controls.Add(Me.TextBox1自定义2)
        Me.GroupBox1添加客户.Controls.Add(Me.Label20)
        Me.GroupBox1添加客户.Controls.Add(Me.TextBox1自定义1)
        Me.GroupBox1添加客户.Controls.Add(Me.Label19)
        Me.GroupBox1添加客户.Controls.Add(Me.Button1重置表单)
        Me.GroupBox1添加客户.Controls.Add(Me.Button1确定添加)
        Me.GroupBox1添加客户.Controls.Add(Me.TextBox1备注)
        Me.GroupBox1添加客户.Controls.Add(Me.Label18)
        Me.GroupBox1添加客户.Controls.Add(Me.ComboBox1公司类型)
        Me.GroupBox1添加客户.Controls.Add(Me.Label17)
        Me.GroupBox1添加客户.Controls.Add(Me.TextBox1注册资金)
        Me.GroupBox1添加客户.Controls.Add(Me.Label16)
        Me.GroupBox1添加客户.Controls.Add(Me.TextBox1开户银行)
        Me.GroupBox1添加客户.Controls.Add(Me.Label15)
        Me.GroupBox1添加客户.Controls.Add(Me.TextBox1银行帐号)
        Me.GroupBox1添加客户.Controls.Add(Me.Label14)
        Me.GroupBox1添加客户.Controls.Add(Me.TextBox1法人代表)
        Me.GroupBox1添加客户.Controls.Add(Me.Label13)
        Me.GroupBox1添加客户.Controls.Add(Me.TextBox1地址)
        Me.GroupBox1添加客户.Controls.Add(Me.Label12)
        Me.GroupBox1添加客户.Controls.Add(Me.TextBox1网站)
        Me.GroupBox1添加客户.Controls.Add(Me.Label11)
        Me.GroupBox1添加客户.Controls.Add(Me.TextBox1email)
        Me.GroupBox1添加客户.Controls.Add(Me.Label10)
        Me.GroupBox1添加客户.Controls.Add(Me.TextBox1QQ)
        Me.GroupBox1添加客户.Controls.Add(Me.Label9)
        Me.GroupBox1添加客户.Controls.Add(Me.TextBox1传真)
        Me.GroupBox1添加客户.Controls.Add(Me.Label8)
        Me.GroupBox1添加客户.Controls.Add(Me.TextBox1电话)
        Me.GroupBox1添加客户.Controls.Add(Me.Label7)
        Me.GroupBox1添加客户.Controls.Add(Me.TextBox1手机)
        Me.GroupBox1添加客户.Controls.Add(Me.Label6)
        Me.GroupBox1添加客户.Controls.Add(Me.TextBox1联系人)
        Me.GroupBox1添加客户.Controls.Add(Me.Label5)
        Me.GroupBox1添加客户.Controls.Add(Me.ComboBox1所属业务员)
        Me.GroupBox1添加客户.Controls.Add(Me.Label4)
        Me.GroupBox1添加客户.Controls.Add(Me.ComboBox1所属分类)
        Me.GroupBox1添加客户.Controls.Add(Me.Label3)
        Me.GroupBox1添加客户.Controls.Add(Me.TextBox1拼音编码)
        Me.GroupBox1添加客户.Controls.Add(Me.Label2)
        Me.GroupBox1添加客户.Controls.Add(Me.TextBox1客户名称)
        Me.GroupBox1添加客户.Controls.Add(Me.Label1)
        Me.GroupBox1添加客户.Controls.Add(Me.Button1关闭添加客户)
        Me.GroupBox1添加客户.Location = New System.Drawing.Point(197, 12)
        Me.GroupBox1添加客户.Name = "GroupBox1添加客户"
        Me.GroupBox1添加客户.Size = New System.Drawing.Size(711, 295)
        Me.GroupBox1添加客户.TabIndex = 0
        Me.GroupBox1添加客户.TabStop = False
        Me.GroupBox1添加客户.Text = "添加或修改客户资料"
        '
        'TextBox1开户名称
        '
        Me.TextBox1开户名称.Location = New System.Drawing.Point(239, 189)
        Me.TextBox1开户名称.Name = "TextBox1开户名称"
        Me.TextBox1开户名称.Size = New System.Drawing.Size(283, 21)
        Me.TextBox1开户名称.TabIndex = 52
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(183, 192)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(59, 12)
        Me.Label25.TabIndex = 51
        Me.Label25.Text = "开户名称"
        '
        'TextBox1自定义6
        '
        Me.TextBox1自定义6.Location = New System.Drawing.Point(401, 267)
        Me.TextBox1自定义6.Name = "TextBox1自定义6"
        Me.TextBox1自定义6.Size = New System.Drawing.Size(121, 21)
        Me.TextBox1自定义6.TabIndex = 50
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(351, 270)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(53, 12)
        Me.Label24.TabIndex = 49
        Me.Label24.Text = "自定义6"
        '
        'TextBox1自定义5
        '
        Me.TextBox1自定义5.Location = New System.Drawing.Point(238, 267)
        Me.TextBox1自定义5.Name = "TextBox1自定义5"
        Me.TextBox1自定义5.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1自定义5.TabIndex = 48
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(183, 270)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(53, 12)
        Me.Label23.TabIndex = 47
        Me.Label23.Text = "自定义5"
        '
        'TextBox1自定义4
        '
        Me.TextBox1自定义4.Location = New System.Drawing.Point(77, 267)
        Me.TextBox1自定义4.Name = "TextBox1自定义4"
        Me.TextBox1自定义4.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1自定义4.TabIndex = 46
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(24, 270)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(53, 12)
        Me.Label22.TabIndex = 45
        Me.Label22.Text = "自定义4"
        '
        'TextBox1自定义3
        '
        Me.TextBox1自定义3.Location = New System.Drawing.Point(401, 241)
        Me.TextBox1自定义3.Name = "TextBox1自定义3"
        Me.TextBox1自定义3.Size = New System.Drawing.Size(121, 21)
        Me.TextBox1自定义3.TabIndex = 44
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(351, 244)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(53, 12)
        Me.Label21.TabIndex = 43
        Me.Label21.Text = "自定义3"
        '
        'TextBox1自定义2
        '
        Me.TextBox1自定义2.Location = New System.Drawing.Point(238, 241)
        Me.TextBox1自定义2.Name = "TextBox1自定义2"
        Me.TextBox1自定义2.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1自定义2.TabIndex = 42
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(183, 244)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(53, 12)
        Me.Label20.TabIndex = 41
        Me.Label20.Text = "自定义2"
        '
        'TextBox1自定义1
        '
        Me.TextBox1自定义1.Location = New System.Drawing.Point(77, 241)
        Me.TextBox1自定义1.Name = "TextBox1自定义1"
        Me.TextBox1自定义1.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1自定义1.TabIndex = 40
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(24, 244)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 12)
        Me.Label19.TabIndex = 39
        Me.Label19.Text = "自定义1"
        '
        'Button1重置表单
        '
        Me.Button1重置表单.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.内置按钮样式
        Me.Button1重置表单.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1重置表单.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1重置表单.ForeColor = System.Drawing.Color.White
        Me.Button1重置表单.Location = New System.Drawing.Point(528, 208)
        Me.Button1重置表单.Name = "Button1重置表单"
        Me.Button1重置表单.Size = New System.Drawing.Size(149, 29)
        Me.Button1重置表单.TabIndex = 38
        Me.Button1重置表单.Text = "重置当前表单"
        Me.Button1重置表单.UseVisualStyleBackColor = True
        '
        'Button1确定添加
        '
        Me.Button1确定添加.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.内置按钮样式4
        Me.Button1确定添加.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1确定添加.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1确定添加.ForeColor = System.Drawing.Color.White
        Me.Button1确定添加.Location = New System.Drawing.Point(528, 241)
        Me.Button1确定添加.Name = "Button1确定添加"
        Me.Button1确定添加.Size = New System.Drawing.Size(149, 47)
        Me.Button1确定添加.TabIndex = 37
        Me.Button1确定添加.Text = "确定添加客户"
        Me.Button1确定添加.UseVisualStyleBackColor = True
        '
        'TextBox1备注
        '
        Me.TextBox1备注.Location = New System.Drawing.Point(401, 215)
        Me.TextBox1备注.Name = "TextBox1备注"
        Me.TextBox1备注.Size = New System.Drawing.Size(121, 21)
        Me.TextBox1备注.TabIndex = 36
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(369, 219)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 12)
        Me.Label18.TabIndex = 35
        Me.Label18.Text = "备注"
        '
        'ComboBox1公司类型
        '
        Me.ComboBox1公司类型.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1公司类型.FormattingEnabled = True
        Me.ComboBox1公司类型.Items.AddRange(New Object() {"", "无限公司", "有限公司", "私营企业", "个体经营", "独资企业", "集团公司", "合资企业", "股份公司", "外资企业", "合作经济", "外商独资", "外商投资和投资性", "国有独资公司", "国有联营企业", "集体联营企业", "其他联营企业", "国有与集体联营", "其他有限责任公司", "股份有限公司", "联营企业", "有限责任公司", "其它机构"})
        Me.ComboBox1公司类型.Location = New System.Drawing.Point(239, 216)
        Me.ComboBox1公司类型.Name = "ComboBox1公司类型"
        Me.ComboBox1公司类型.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1公司类型.TabIndex = 34
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(183, 219)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(59, 12)
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "公司类型"
        '
        'TextBox1注册资金
        '
        Me.TextBox1注册资金.Location = New System.Drawing.Point(78, 216)
        Me.TextBox1注册资金.Name = "TextBox1注册资金"
        Me.TextBox1注册资金.Size = New System.Drawing.Size(69, 21)
        Me.TextBox1注册资金.TabIndex = 32
        Me.TextBox1注册资金.Text = "0"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(22, 219)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(155, 12)
        Me.Label16.TabIndex = 31
        Me.Label16.Text = "注册资金（万):                      "
        '
        'TextBox1开户银行
        '
        Me.TextBox1开户银行.Location = New System.Drawing.Point(77, 189)
        Me.TextBox1开户银行.Name = "TextBox1开户银行"
        Me.TextBox1开户银行.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1开户银行.TabIndex = 30
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(18, 192)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(59, 12)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "开户银行"
        '
        'TextBox1银行帐号
        '
        Me.TextBox1银行帐号.Location = New System.Drawing.Point(239, 160)
        Me.TextBox1银行帐号.Name = "TextBox1银行帐号"
        Me.TextBox1银行帐号.Size = New System.Drawing.Size(283, 21)
        Me.TextBox1银行帐号.TabIndex = 28
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(183, 163)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(59, 12)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "银行帐号"
        '
        'TextBox1法人代表
        '
        Me.TextBox1法人代表.Location = New System.Drawing.Point(77, 160)
        Me.TextBox1法人代表.Name = "TextBox1法人代表"
        Me.TextBox1法人代表.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1法人代表.TabIndex = 26
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(18, 166)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(59, 12)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "法人代表"
        '
        'TextBox1地址
        '
        Me.TextBox1地址.Location = New System.Drawing.Point(239, 133)
        Me.TextBox1地址.Name = "TextBox1地址"
        Me.TextBox1地址.Size = New System.Drawing.Size(283, 21)
        Me.TextBox1地址.TabIndex = 24
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(207, 136)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 12)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "地址"
        '
        'TextBox1网站
        '
        Me.TextBox1网站.Location = New System.Drawing.Point(77, 133)
        Me.TextBox1网站.Name = "TextBox1网站"
        Me.TextBox1网站.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1网站.TabIndex = 22
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(42, 136)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 12)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "网站"
        '
        'TextBox1email
        '
        Me.TextBox1email.Location = New System.Drawing.Point(401, 101)
        Me.TextBox1email.Name = "TextBox1email"
        Me.TextBox1email.Size = New System.Drawing.Size(121, 21)
        Me.TextBox1email.TabIndex = 20
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(363, 104)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Email"
        '
        'TextBox1QQ
        '
        Me.TextBox1QQ.Location = New System.Drawing.Point(239, 101)
        Me.TextBox1QQ.Name = "TextBox1QQ"
        Me.TextBox1QQ.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1QQ.TabIndex = 18
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(219, 104)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(23, 12)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "QQ"
        '
        'TextBox1传真
        '
        Me.TextBox1传真.Location = New System.Drawing.Point(77, 101)
        Me.TextBox1传真.Name = "TextBox1传真"
        Me.TextBox1传真.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1传真.TabIndex = 16
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(42, 104)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 12)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "传真"
        '
        'TextBox1电话
        '
        Me.TextBox1电话.Location = New System.Drawing.Point(401, 73)
        Me.TextBox1电话.Name = "TextBox1电话"
        Me.TextBox1电话.Size = New System.Drawing.Size(121, 21)
        Me.TextBox1电话.TabIndex = 14
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(369, 76)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 12)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "电话"
        '
        'TextBox1手机
        '
        Me.TextBox1手机.Location = New System.Drawing.Point(239, 73)
        Me.TextBox1手机.Name = "TextBox1手机"
        Me.TextBox1手机.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1手机.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(207, 76)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 12)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "手机"
        '
        'TextBox1联系人
        '
        Me.TextBox1联系人.Location = New System.Drawing.Point(77, 73)
        Me.TextBox1联系人.Name = "TextBox1联系人"
        Me.TextBox1联系人.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1联系人.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(30, 76)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 12)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "联系人"
        '
        'ComboBox1所属业务员
        '
        Me.ComboBox1所属业务员.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1所属业务员.FormattingEnabled = True
        Me.ComboBox1所属业务员.Location = New System.Drawing.Point(77, 47)
        Me.ComboBox1所属业务员.Name = "ComboBox1所属业务员"
        Me.ComboBox1所属业务员.Size = New System.Drawing.Size(100, 20)
        Me.ComboBox1所属业务员.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 12)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "所属业务员"
        '
        'ComboBox1所属分类
        '
        Me.ComboBox1所属分类.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1所属分类.FormattingEnabled = True
        Me.ComboBox1所属分类.Location = New System.Drawing.Point(239, 47)
        Me.ComboBox1所属分类.Name = "ComboBox1所属分类"
        Me.ComboBox1所属分类.Size = New System.Drawing.Size(283, 20)
        Me.ComboBox1所属分类.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(183, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "所属分类"
        '
        'TextBox1拼音编码
        '
        Me.TextBox1拼音编码.Location = New System.Drawing.Point(401, 20)
        Me.TextBox1拼音编码.Name = "TextBox1拼音编码"
        Me.TextBox1拼音编码.Size = New System.Drawing.Size(121, 21)
        Me.TextBox1拼音编码.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(345, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "拼音编码"
        '
        'TextBox1客户名称
        '
        Me.TextBox1客户名称.Location = New System.Drawing.Point(77, 20)
        Me.TextBox1客户名称.Name = "TextBox1客户名称"
        Me.TextBox1客户名称.Size = New System.Drawing.Size(261, 21)
        Me.TextBox1客户名称.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "客户名称 *"
        '
        'Button1关闭添加客户
        '
        Me.Button1关闭添加客户.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1关闭添加客户.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.内置按钮样式
        Me.Button1关闭添加客户.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1关闭添加客户.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1关闭添加客户.ForeColor = System.Drawing.Color.White
        Me.Button1关闭添加客户.Location = New System.Drawing.Point(673, 0)
        Me.Button1关闭添加客户.Name = "Button1关闭添加客户"
        Me.Button1关闭添加客户.Size = New System.Drawing.Size(38, 23)
        Me.Button1关闭添加客户.TabIndex = 0
        Me.Button1关闭添加客户.Text = "关闭"
        Me.Button1关闭添加客户.UseVisualStyleBackColor = True
        '
        '客户管理
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.背景
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(920, 550)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "客户管理"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "客户管理"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1客户分类.ResumeLayout(False)
        Me.GroupBox1客户分类.PerformLayout()
        Me.ContextMenuStrip1客户分类.ResumeLayout(False)
        Me.GroupBox1客户列表.ResumeLayout(False)
        Me.GroupBox1客户列表.PerformLayout()
        CType(Me.DataGridView1客户列表, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1客户列表右键.ResumeLayout(False)
        Me.GroupBox1添加客户.ResumeLayout(False)
        Me.GroupBox1添加客户.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
