Partial Class 产品管理
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(产品管理))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1产品列表 = New System.Windows.Forms.GroupBox
        Me.Button1批量导入产品 = New System.Windows.Forms.Button
        Me.Panel1分页 = New System.Windows.Forms.Panel
        Me.CheckBox1显示产品图片 = New System.Windows.Forms.CheckBox
        Me.Button1跳转 = New System.Windows.Forms.Button
        Me.TextBox1跳转 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label1页数统计 = New System.Windows.Forms.Label
        Me.Button1尾页 = New System.Windows.Forms.Button
        Me.Button1下一页 = New System.Windows.Forms.Button
        Me.Button1上一页 = New System.Windows.Forms.Button
        Me.Button1头页 = New System.Windows.Forms.Button
        Me.Button1确定搜索 = New System.Windows.Forms.Button
        Me.Button1读取所有产品 = New System.Windows.Forms.Button
        Me.TextBox1关键词 = New System.Windows.Forms.TextBox
        Me.Button1显示添加产品 = New System.Windows.Forms.Button
        Me.Label27 = New System.Windows.Forms.Label
        Me.DataGridView1产品列表 = New System.Windows.Forms.DataGridView
        Me.Column1产品序号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1产品编号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1产品图片 = New System.Windows.Forms.DataGridViewImageColumn
        Me.Column1图片地址 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1所属分类 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1分类id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1产品名称 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1拼音编码 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1规格 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1型号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1单位 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1重量 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1色泽 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1产地 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1成本价 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1销售价1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1销售价2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1条码 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1包装方式 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1材质 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1供应商 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1是否停用 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1自定义1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1自定义2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1自定义3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1自定义4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1自定义5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1自定义6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip1产品列表右键 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.修改选中产品ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.删除选中产品ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.清空所有产品ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox1添加产品 = New System.Windows.Forms.GroupBox
        Me.TextBox1重量 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Button1供应商管理 = New System.Windows.Forms.Button
        Me.Button1型号管理 = New System.Windows.Forms.Button
        Me.Button1规格管理 = New System.Windows.Forms.Button
        Me.Button1单位管理 = New System.Windows.Forms.Button
        Me.Button1产地管理 = New System.Windows.Forms.Button
        Me.Button1色泽管理 = New System.Windows.Forms.Button
        Me.TextBox1自定义6 = New System.Windows.Forms.TextBox
        Me.TextBox1自定义3 = New System.Windows.Forms.TextBox
        Me.TextBox1销售价2 = New System.Windows.Forms.TextBox
        Me.TextBox1包装方式 = New System.Windows.Forms.TextBox
        Me.ComboBox1型号 = New System.Windows.Forms.ComboBox
        Me.ComboBox1所属分类 = New System.Windows.Forms.ComboBox
        Me.TextBox1自定义5 = New System.Windows.Forms.TextBox
        Me.TextBox1自定义2 = New System.Windows.Forms.TextBox
        Me.TextBox1销售价 = New System.Windows.Forms.TextBox
        Me.ComboBox1供应商 = New System.Windows.Forms.ComboBox
        Me.ComboBox3产地 = New System.Windows.Forms.ComboBox
        Me.ComboBox1规格 = New System.Windows.Forms.ComboBox
        Me.TextBox1自定义4 = New System.Windows.Forms.TextBox
        Me.TextBox1自定义1 = New System.Windows.Forms.TextBox
        Me.TextBox1条码 = New System.Windows.Forms.TextBox
        Me.TextBox1材质 = New System.Windows.Forms.TextBox
        Me.TextBox1成本价 = New System.Windows.Forms.TextBox
        Me.ComboBox2色泽 = New System.Windows.Forms.ComboBox
        Me.ComboBox1单位 = New System.Windows.Forms.ComboBox
        Me.TextBox1产品名称 = New System.Windows.Forms.TextBox
        Me.Button1确定添加 = New System.Windows.Forms.Button
        Me.Button1重置表单 = New System.Windows.Forms.Button
        Me.Button1关闭添加产品 = New System.Windows.Forms.Button
        Me.Button1打开图片 = New System.Windows.Forms.Button
        Me.PictureBox1产品图片 = New System.Windows.Forms.PictureBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox1拼音编码 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox1产品分类 = New System.Windows.Forms.GroupBox
        Me.CheckBox1包含子分类 = New System.Windows.Forms.CheckBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Button1添加分类 = New System.Windows.Forms.Button
        Me.TreeView1产品分类 = New System.Windows.Forms.TreeView
        Me.ContextMenuStrip1产品分类 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.读取选中分类客户ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.修改选中分类ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.删除选中分类ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox1产品列表.SuspendLayout()
        Me.Panel1分页.SuspendLayout()
        CType(Me.DataGridView1产品列表, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1产品列表右键.SuspendLayout()
        Me.GroupBox1添加产品.SuspendLayout()
        CType(Me.PictureBox1产品图片, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1产品分类.SuspendLayout()
        Me.ContextMenuStrip1产品分类.SuspendLayout()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'Panel1
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.GroupBox1产品列表)
        Me.Panel1.Controls.Add(Me.GroupBox1添加产品)
        Me.Panel1.Controls.Add(Me.GroupBox1产品分类)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(920, 550)
        Me.Panel1.TabIndex = 0
        'GroupBox1产品列表
        Me.GroupBox1产品列表.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1产品列表.Controls.Add(Me.Button1批量导入产品)
        Me.GroupBox1产品列表.Controls.Add(Me.Panel1分页)
        Me.GroupBox1产品列表.Controls.Add(Me.Button1确定搜索)
        Me.GroupBox1产品列表.Controls.Add(Me.Button1读取所有产品)
        Me.GroupBox1产品列表.Controls.Add(Me.TextBox1关键词)
        Me.GroupBox1产品列表.Controls.Add(Me.Button1显示添加产品)
        Me.GroupBox1产品列表.Controls.Add(Me.Label27)
        Me.GroupBox1产品列表.Controls.Add(Me.DataGridView1产品列表)
        Me.GroupBox1产品列表.Location = New System.Drawing.Point(197, 248)
        Me.GroupBox1产品列表.Name = "GroupBox1产品列表"
        Me.GroupBox1产品列表.Size = New System.Drawing.Size(711, 290)
        Me.GroupBox1产品列表.TabIndex = 4
        Me.GroupBox1产品列表.TabStop = False
        Me.GroupBox1产品列表.Text = "产品列表"
        'Button1批量导入产品
        Me.Button1批量导入产品.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1批量导入产品.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.后台按钮
        Me.Button1批量导入产品.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1批量导入产品.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1批量导入产品.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1批量导入产品.Image = Global.振剑发货单打印软件.My.Resources.Resources.excel_32Icon
        Me.Button1批量导入产品.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1批量导入产品.Location = New System.Drawing.Point(577, 10)
        Me.Button1批量导入产品.Name = "Button1批量导入产品"
        Me.Button1批量导入产品.Size = New System.Drawing.Size(129, 23)
        Me.Button1批量导入产品.TabIndex = 13
        Me.Button1批量导入产品.Text = "批量导入产品"
        Me.Button1批量导入产品.UseVisualStyleBackColor = True
        'Panel1分页
        Me.Panel1分页.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1分页.BackColor = System.Drawing.Color.LightCyan
        Me.Panel1分页.Controls.Add(Me.CheckBox1显示产品图片)
        Me.Panel1分页.Controls.Add(Me.Button1跳转)
        Me.Panel1分页.Controls.Add(Me.TextBox1跳转)
        Me.Panel1分页.Controls.Add(Me.Label29)
        Me.Panel1分页.Controls.Add(Me.Label1页数统计)
        Me.Panel1分页.Controls.Add(Me.Button1尾页)
        Me.Panel1分页.Controls.Add(Me.Button1下一页)
        Me.Panel1分页.Controls.Add(Me.Button1上一页)
        Me.Panel1分页.Controls.Add(Me.Button1头页)
        Me.Panel1分页.Location = New System.Drawing.Point(3, 255)
        Me.Panel1分页.Name = "Panel1分页"
        Me.Panel1分页.Size = New System.Drawing.Size(705, 28)
        Me.Panel1分页.TabIndex = 12
        'CheckBox1显示产品图片
        Me.CheckBox1显示产品图片.AutoSize = True
        Me.CheckBox1显示产品图片.Location = New System.Drawing.Point(602, 5)
        Me.CheckBox1显示产品图片.Name = "CheckBox1显示产品图片"
        Me.CheckBox1显示产品图片.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox1显示产品图片.TabIndex = 10
        Me.CheckBox1显示产品图片.Text = "显示产品图片"
        Me.CheckBox1显示产品图片.UseVisualStyleBackColor = True
        'Button1跳转
        Me.Button1跳转.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.播放_32
        Me.Button1跳转.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1跳转.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1跳转.ForeColor = System.Drawing.Color.White
        Me.Button1跳转.Location = New System.Drawing.Point(546, 2)
        Me.Button1跳转.Name = "Button1跳转"
        Me.Button1跳转.Size = New System.Drawing.Size(49, 23)
        Me.Button1跳转.TabIndex = 9
        Me.Button1跳转.Text = "跳转"
        Me.Button1跳转.UseVisualStyleBackColor = True
        'TextBox1跳转
        Me.TextBox1跳转.Location = New System.Drawing.Point(494, 3)
        Me.TextBox1跳转.Name = "TextBox1跳转"
        Me.TextBox1跳转.Size = New System.Drawing.Size(50, 21)
        Me.TextBox1跳转.TabIndex = 8
        'Label29
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(462, 7)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(35, 12)
        Me.Label29.TabIndex = 7
        Me.Label29.Text = "转到："
        'Label1页数统计
        Me.Label1页数统计.AutoSize = True
        Me.Label1页数统计.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1页数统计.ForeColor = System.Drawing.Color.Navy
        Me.Label1页数统计.Location = New System.Drawing.Point(5, 8)
        Me.Label1页数统计.Name = "Label1页数统计"
        Me.Label1页数统计.Size = New System.Drawing.Size(35, 12)
        Me.Label1页数统计.TabIndex = 6
        Me.Label1页数统计.Text = "共0页"
        'Button1尾页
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
        'Button1下一页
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
        'Button1上一页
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
        'Button1头页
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
        'Button1确定搜索
        Me.Button1确定搜索.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1确定搜索.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.蓝色按钮
        Me.Button1确定搜索.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1确定搜索.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1确定搜索.ForeColor = System.Drawing.Color.White
        Me.Button1确定搜索.Image = Global.振剑发货单打印软件.My.Resources.Resources.search_32icon
        Me.Button1确定搜索.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1确定搜索.Location = New System.Drawing.Point(295, 10)
        Me.Button1确定搜索.Name = "Button1确定搜索"
        Me.Button1确定搜索.Size = New System.Drawing.Size(102, 23)
        Me.Button1确定搜索.TabIndex = 8
        Me.Button1确定搜索.Text = "确定搜索"
        Me.Button1确定搜索.UseVisualStyleBackColor = True
        'Button1读取所有产品
        Me.Button1读取所有产品.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1读取所有产品.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.播放_32
        Me.Button1读取所有产品.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1读取所有产品.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1读取所有产品.ForeColor = System.Drawing.Color.White
        Me.Button1读取所有产品.Image = Global.振剑发货单打印软件.My.Resources.Resources.[module]
        Me.Button1读取所有产品.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1读取所有产品.Location = New System.Drawing.Point(398, 10)
        Me.Button1读取所有产品.Name = "Button1读取所有产品"
        Me.Button1读取所有产品.Size = New System.Drawing.Size(103, 23)
        Me.Button1读取所有产品.TabIndex = 2
        Me.Button1读取所有产品.Text = "读取所有产品"
        Me.Button1读取所有产品.UseVisualStyleBackColor = True
        'TextBox1关键词
        Me.TextBox1关键词.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1关键词.Location = New System.Drawing.Point(59, 12)
        Me.TextBox1关键词.Name = "TextBox1关键词"
        Me.TextBox1关键词.Size = New System.Drawing.Size(230, 21)
        Me.TextBox1关键词.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.TextBox1关键词, "请译入关键词")
        'Button1显示添加产品
        Me.Button1显示添加产品.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1显示添加产品.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.add24
        Me.Button1显示添加产品.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1显示添加产品.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1显示添加产品.ForeColor = System.Drawing.Color.White
        Me.Button1显示添加产品.Location = New System.Drawing.Point(502, 10)
        Me.Button1显示添加产品.Name = "Button1显示添加产品"
        Me.Button1显示添加产品.Size = New System.Drawing.Size(74, 23)
        Me.Button1显示添加产品.TabIndex = 1
        Me.Button1显示添加产品.Text = "添加产品"
        Me.Button1显示添加产品.UseVisualStyleBackColor = True
        Me.Button1显示添加产品.Visible = False
        'Label27
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(6, 15)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(47, 12)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "关键词"
        'DataGridView1产品列表
        Me.DataGridView1产品列表.AllowUserToAddRows = False
        Me.DataGridView1产品列表.AllowUserToDeleteRows = False
        Me.DataGridView1产品列表.AllowUserToResizeRows = False
        Me.DataGridView1产品列表.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1产品列表.BackgroundColor = System.Drawing.Color.AliceBlue
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1产品列表.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1产品列表.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1产品列表.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1产品序号, Me.Column1产品编号, Me.Column1产品图片, Me.Column1图片地址, Me.Column1所属分类, Me.Column1分类id, Me.Column1产品名称, Me.Column1拼音编码, Me.Column1规格, Me.Column1型号, Me.Column1单位, Me.Column1重量, Me.Column1色泽, Me.Column1产地, Me.Column1成本价, Me.Column1销售价1, Me.Column1销售价2, Me.Column1条码, Me.Column1包装方式, Me.Column1材质, Me.Column1供应商, Me.Column1是否停用, Me.Column1自定义1, Me.Column1自定义2, Me.Column1自定义3, Me.Column1自定义4, Me.Column1自定义5, Me.Column1自定义6})
        Me.DataGridView1产品列表.ContextMenuStrip = Me.ContextMenuStrip1产品列表右键
        Me.DataGridView1产品列表.Location = New System.Drawing.Point(3, 39)
        Me.DataGridView1产品列表.Name = "DataGridView1产品列表"
        Me.DataGridView1产品列表.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1产品列表.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1产品列表.RowHeadersVisible = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridView1产品列表.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1产品列表.RowTemplate.Height = 100
        Me.DataGridView1产品列表.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1产品列表.Size = New System.Drawing.Size(705, 210)
        Me.DataGridView1产品列表.TabIndex = 0
        'Column1产品序号
        Me.Column1产品序号.Frozen = True
        Me.Column1产品序号.HeaderText = "编号"
        Me.Column1产品序号.MinimumWidth = 50
        Me.Column1产品序号.Name = "Column1产品序号"
        Me.Column1产品序号.ReadOnly = True
        Me.Column1产品序号.Width = 50
        'Column1产品编号
        Me.Column1产品编号.Frozen = True
        Me.Column1产品编号.HeaderText = "产品编号"
        Me.Column1产品编号.Name = "Column1产品编号"
        Me.Column1产品编号.ReadOnly = True
        Me.Column1产品编号.Visible = False
        Me.Column1产品编号.Width = 60
        'Column1产品图片
        Me.Column1产品图片.Frozen = True
        Me.Column1产品图片.HeaderText = "产品图片"
        Me.Column1产品图片.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.Column1产品图片.MinimumWidth = 100
        Me.Column1产品图片.Name = "Column1产品图片"
        Me.Column1产品图片.ReadOnly = True
        'Column1图片地址
        Me.Column1图片地址.HeaderText = "图片地址"
        Me.Column1图片地址.Name = "Column1图片地址"
        Me.Column1图片地址.ReadOnly = True
        Me.Column1图片地址.Visible = False
        'Column1所属分类
        Me.Column1所属分类.Frozen = True
        Me.Column1所属分类.HeaderText = "所属分类"
        Me.Column1所属分类.Name = "Column1所属分类"
        Me.Column1所属分类.ReadOnly = True
        'Column1分类id
        Me.Column1分类id.HeaderText = "分类id"
        Me.Column1分类id.Name = "Column1分类id"
        Me.Column1分类id.ReadOnly = True
        Me.Column1分类id.Visible = False
        'Column1产品名称
        Me.Column1产品名称.Frozen = True
        Me.Column1产品名称.HeaderText = "产品名称"
        Me.Column1产品名称.Name = "Column1产品名称"
        Me.Column1产品名称.ReadOnly = True
        Me.Column1产品名称.Width = 200
        'Column1拼音编码
        Me.Column1拼音编码.HeaderText = "拼音编码"
        Me.Column1拼音编码.Name = "Column1拼音编码"
        Me.Column1拼音编码.ReadOnly = True
        'Column1规格
        Me.Column1规格.HeaderText = "规格"
        Me.Column1规格.Name = "Column1规格"
        Me.Column1规格.ReadOnly = True
        'Column1型号
        Me.Column1型号.HeaderText = "型号"
        Me.Column1型号.Name = "Column1型号"
        Me.Column1型号.ReadOnly = True
        'Column1单位
        Me.Column1单位.HeaderText = "单位"
        Me.Column1单位.Name = "Column1单位"
        Me.Column1单位.ReadOnly = True
        'Column1重量
        Me.Column1重量.HeaderText = "重量"
        Me.Column1重量.Name = "Column1重量"
        Me.Column1重量.ReadOnly = True
        'Column1色泽
        Me.Column1色泽.HeaderText = "色泽"
        Me.Column1色泽.Name = "Column1色泽"
        Me.Column1色泽.ReadOnly = True
        'Column1产地
        Me.Column1产地.HeaderText = "产地"
        Me.Column1产地.Name = "Column1产地"
        Me.Column1产地.ReadOnly = True
        'Column1成本价
        Me.Column1成本价.HeaderText = "成本价"
        Me.Column1成本价.Name = "Column1成本价"
        Me.Column1成本价.ReadOnly = True
        'Column1销售价1
        Me.Column1销售价1.HeaderText = "销售价1"
        Me.Column1销售价1.Name = "Column1销售价1"
        Me.Column1销售价1.ReadOnly = True
        'Column1销售价2
        Me.Column1销售价2.HeaderText = "销售价2"
        Me.Column1销售价2.Name = "Column1销售价2"
        Me.Column1销售价2.ReadOnly = True
        'Column1条码
        Me.Column1条码.HeaderText = "条码"
        Me.Column1条码.Name = "Column1条码"
        Me.Column1条码.ReadOnly = True
        'Column1包装方式
        Me.Column1包装方式.HeaderText = "包装方式"
        Me.Column1包装方式.Name = "Column1包装方式"
        Me.Column1包装方式.ReadOnly = True
        'Column1材质
        Me.Column1材质.HeaderText = "材质"
        Me.Column1材质.Name = "Column1材质"
        Me.Column1材质.ReadOnly = True
        'Column1供应商
        Me.Column1供应商.HeaderText = "供应商"
        Me.Column1供应商.Name = "Column1供应商"
        Me.Column1供应商.ReadOnly = True
        'Column1是否停用
        Me.Column1是否停用.HeaderText = "是否停用"
        Me.Column1是否停用.Name = "Column1是否停用"
        Me.Column1是否停用.ReadOnly = True
        'Column1自定义1
        Me.Column1自定义1.HeaderText = "自定义1"
        Me.Column1自定义1.Name = "Column1自定义1"
        Me.Column1自定义1.ReadOnly = True
        'Column1自定义2
        Me.Column1自定义2.HeaderText = "自定义2"
        Me.Column1自定义2.Name = "Column1自定义2"
        Me.Column1自定义2.ReadOnly = True
        'Column1自定义3
        Me.Column1自定义3.HeaderText = "自定义3"
        Me.Column1自定义3.Name = "Column1自定义3"
        Me.Column1自定义3.ReadOnly = True
        'Column1自定义4
        Me.Column1自定义4.HeaderText = "自定义4"
        Me.Column1自定义4.Name = "Column1自定义4"
        Me.Column1自定义4.ReadOnly = True
        'Column1自定义5
        Me.Column1自定义5.HeaderText = "自定义5"
        Me.Column1自定义5.Name = "Column1自定义5"
        Me.Column1自定义5.ReadOnly = True
        'Column1自定义6
        Me.Column1自定义6.HeaderText = "自定义6"
        Me.Column1自定义6.Name = "Column1自定义6"
        Me.Column1自定义6.ReadOnly = True
        'ContextMenuStrip1产品列表右键
        Me.ContextMenuStrip1产品列表右键.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.修改选中产品ToolStripMenuItem, Me.ToolStripMenuItem2, Me.删除选中产品ToolStripMenuItem, Me.ToolStripMenuItem3, Me.清空所有产品ToolStripMenuItem})
        Me.ContextMenuStrip1产品列表右键.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1产品列表右键.Size = New System.Drawing.Size(149, 82)
        '修改选中产品ToolStripMenuItem
        Me.修改选中产品ToolStripMenuItem.Image = Global.振剑发货单打印软件.My.Resources.Resources.pencil
        Me.修改选中产品ToolStripMenuItem.Name = "修改选中产品ToolStripMenuItem"
        Me.修改选中产品ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.修改选中产品ToolStripMenuItem.Text = "修改选中产品信息"
        'ToolStripMenuItem2
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(145, 6)
        '删除选中产品ToolStripMenuItem
        Me.删除选中产品ToolStripMenuItem.Image = Global.振剑发货单打印软件.My.Resources.Resources.icon_10_32_x_32
        Me.删除选中产品ToolStripMenuItem.Name = "删除选中产品ToolStripMenuItem"
        Me.删除选中产品ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.删除选中产品ToolStripMenuItem.Text = "删除选中产品"
        'ToolStripMenuItem3
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(145, 6)
        '清空所有产品ToolStripMenuItem
        Me.清空所有产品ToolStripMenuItem.Image = Global.振剑发货单打印软件.My.Resources.Resources.panels
        Me.清空所有产品ToolStripMenuItem.Name = "清空所有产品ToolStripMenuItem"
        Me.清空所有产品ToolStripMenuItem.Size = New System.Drawing.Size(148, 22)
        Me.清空所有产品ToolStripMenuItem.Text = "清空所有产品"
        'GroupBox1添加产品
        Me.GroupBox1添加产品.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1添加产品.Controls.Add(Me.TextBox1重量)
        Me.GroupBox1添加产品.Controls.Add(Me.Label22)
        Me.GroupBox1添加产品.Controls.Add(Me.Button1供应商管理)
        Me.GroupBox1添加产品.Controls.Add(Me.Button1型号管理)
        Me.GroupBox1添加产品.Controls.Add(Me.Button1规格管理)
        Me.GroupBox1添加产品.Controls.Add(Me.Button1单位管理)
        Me.GroupBox1添加产品.Controls.Add(Me.Button1产地管理)
        Me.GroupBox1添加产品.Controls.Add(Me.Button1色泽管理)
        Me.GroupBox1添加产品.Controls.Add(Me.TextBox1自定义6)
        Me.GroupBox1添加产品.Controls.Add(Me.TextBox1自定义3)
        Me.GroupBox1添加产品.Controls.Add(Me.TextBox1销售价2)
        Me.GroupBox1添加产品.Controls.Add(Me.TextBox1包装方式)
        Me.GroupBox1添加产品.Controls.Add(Me.ComboBox1型号)
        Me.GroupBox1添加产品.Controls.Add(Me.ComboBox1所属分类)
        Me.GroupBox1添加产品.Controls.Add(Me.TextBox1自定义5)
        Me.GroupBox1添加产品.Controls.Add(Me.TextBox1自定义2)
        Me.GroupBox1添加产品.Controls.Add(Me.TextBox1销售价)
        Me.GroupBox1添加产品.Controls.Add(Me.ComboBox1供应商)
        Me.GroupBox1添加产品.Controls.Add(Me.ComboBox3产地)
        Me.GroupBox1添加产品.Controls.Add(Me.ComboBox1规格)
        Me.GroupBox1添加产品.Controls.Add(Me.TextBox1自定义4)
        Me.GroupBox1添加产品.Controls.Add(Me.TextBox1自定义1)
        Me.GroupBox1添加产品.Controls.Add(Me.TextBox1条码)
        Me.GroupBox1添加产品.Controls.Add(Me.TextBox1材质)
        Me.GroupBox1添加产品.Controls.Add(Me.TextBox1成本价)
        Me.GroupBox1添加产品.Controls.Add(Me.ComboBox2色泽)
        Me.GroupBox1添加产品.Controls.Add(Me.ComboBox1单位)
        Me.GroupBox1添加产品.Controls.Add(Me.TextBox1产品名称)
        Me.GroupBox1添加产品.Controls.Add(Me.Button1确定添加)
        Me.GroupBox1添加产品.Controls.Add(Me.Button1重置表单)
        Me.GroupBox1添加产品.Controls.Add(Me.Button1关闭添加产品)
        Me.GroupBox1添加产品.Controls.Add(Me.Button1打开图片)
        Me.GroupBox1添加产品.Controls.Add(Me.PictureBox1产品图片)
        Me.GroupBox1添加产品.Controls.Add(Me.Label20)
        Me.GroupBox1添加产品.Controls.Add(Me.Label19)
        Me.GroupBox1添加产品.Controls.Add(Me.Label17)
        Me.GroupBox1添加产品.Controls.Add(Me.Label16)
        Me.GroupBox1添加产品.Controls.Add(Me.Label15)
        Me.GroupBox1添加产品.Controls.Add(Me.Label13)
        Me.GroupBox1添加产品.Controls.Add(Me.Label12)
        Me.GroupBox1添加产品.Controls.Add(Me.Label11)
        Me.GroupBox1添加产品.Controls.Add(Me.Label9)
        Me.GroupBox1添加产品.Controls.Add(Me.Label8)
        Me.GroupBox1添加产品.Controls.Add(Me.Label7)
        Me.GroupBox1添加产品.Controls.Add(Me.TextBox1拼音编码)
        Me.GroupBox1添加产品.Controls.Add(Me.Label1)
        Me.GroupBox1添加产品.Controls.Add(Me.Label5)
        Me.GroupBox1添加产品.Controls.Add(Me.Label4)
        Me.GroupBox1添加产品.Controls.Add(Me.Label3)
        Me.GroupBox1添加产品.Controls.Add(Me.Label21)
        Me.GroupBox1添加产品.Controls.Add(Me.Label18)
        Me.GroupBox1添加产品.Controls.Add(Me.Label14)
        Me.GroupBox1添加产品.Controls.Add(Me.Label2)
        Me.GroupBox1添加产品.Controls.Add(Me.Label6)
        Me.GroupBox1添加产品.Controls.Add(Me.Label10)
        Me.GroupBox1添加产品.Location = New System.Drawing.Point(197, 12)
        Me.GroupBox1添加产品.Name = "GroupBox1添加产品"
        Me.GroupBox1添加产品.Size = New System.Drawing.Size(711, 230)
        Me.GroupBox1添加产品.TabIndex = 3
        Me.GroupBox1添加产品.TabStop = False
        Me.GroupBox1添加产品.Text = "添加产品"
        'TextBox1重量
        Me.TextBox1重量.Location = New System.Drawing.Point(364, 43)
        Me.TextBox1重量.Name = "TextBox1重量"
        Me.TextBox1重量.Size = New System.Drawing.Size(94, 21)
        Me.TextBox1重量.TabIndex = 55
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(330, 47)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(35, 12)
        Me.Label22.TabIndex = 54
        Me.Label22.Text = "重量"
        'Button1供应商管理
        Me.Button1供应商管理.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.后台按钮
        Me.Button1供应商管理.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1供应商管理.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1供应商管理.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1供应商管理.Location = New System.Drawing.Point(292, 116)
        Me.Button1供应商管理.Name = "Button1供应商管理"
        Me.Button1供应商管理.Size = New System.Drawing.Size(15, 23)
        Me.Button1供应商管理.TabIndex = 53
        Me.Button1供应商管理.Text = "+"
        Me.Button1供应商管理.UseVisualStyleBackColor = True
        'Button1型号管理
        Me.Button1型号管理.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.后台按钮
        Me.Button1型号管理.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1型号管理.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1型号管理.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1型号管理.Location = New System.Drawing.Point(443, 66)
        Me.Button1型号管理.Name = "Button1型号管理"
        Me.Button1型号管理.Size = New System.Drawing.Size(15, 23)
        Me.Button1型号管理.TabIndex = 52
        Me.Button1型号管理.Text = "+"
        Me.Button1型号管理.UseVisualStyleBackColor = True
        'Button1规格管理
        Me.Button1规格管理.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.后台按钮
        Me.Button1规格管理.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1规格管理.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1规格管理.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1规格管理.Location = New System.Drawing.Point(292, 67)
        Me.Button1规格管理.Name = "Button1规格管理"
        Me.Button1规格管理.Size = New System.Drawing.Size(15, 23)
        Me.Button1规格管理.TabIndex = 51
        Me.Button1规格管理.Text = "+"
        Me.Button1规格管理.UseVisualStyleBackColor = True
        'Button1单位管理
        Me.Button1单位管理.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.后台按钮
        Me.Button1单位管理.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1单位管理.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1单位管理.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1单位管理.Location = New System.Drawing.Point(159, 67)
        Me.Button1单位管理.Name = "Button1单位管理"
        Me.Button1单位管理.Size = New System.Drawing.Size(15, 23)
        Me.Button1单位管理.TabIndex = 50
        Me.Button1单位管理.Text = "+"
        Me.Button1单位管理.UseVisualStyleBackColor = True
        'Button1产地管理
        Me.Button1产地管理.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.后台按钮
        Me.Button1产地管理.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1产地管理.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1产地管理.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1产地管理.Location = New System.Drawing.Point(292, 92)
        Me.Button1产地管理.Name = "Button1产地管理"
        Me.Button1产地管理.Size = New System.Drawing.Size(15, 23)
        Me.Button1产地管理.TabIndex = 49
        Me.Button1产地管理.Text = "+"
        Me.Button1产地管理.UseVisualStyleBackColor = True
        'Button1色泽管理
        Me.Button1色泽管理.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.后台按钮
        Me.Button1色泽管理.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1色泽管理.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1色泽管理.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1色泽管理.Location = New System.Drawing.Point(159, 92)
        Me.Button1色泽管理.Name = "Button1色泽管理"
        Me.Button1色泽管理.Size = New System.Drawing.Size(15, 23)
        Me.Button1色泽管理.TabIndex = 48
        Me.Button1色泽管理.Text = "+"
        Me.Button1色泽管理.UseVisualStyleBackColor = True
        'TextBox1自定义6
        Me.TextBox1自定义6.Location = New System.Drawing.Point(364, 202)
        Me.TextBox1自定义6.Name = "TextBox1自定义6"
        Me.TextBox1自定义6.Size = New System.Drawing.Size(94, 21)
        Me.TextBox1自定义6.TabIndex = 45
        'TextBox1自定义3
        Me.TextBox1自定义3.Location = New System.Drawing.Point(364, 176)
        Me.TextBox1自定义3.Name = "TextBox1自定义3"
        Me.TextBox1自定义3.Size = New System.Drawing.Size(94, 21)
        Me.TextBox1自定义3.TabIndex = 39
        'TextBox1销售价2
        Me.TextBox1销售价2.Location = New System.Drawing.Point(364, 150)
        Me.TextBox1销售价2.Name = "TextBox1销售价2"
        Me.TextBox1销售价2.Size = New System.Drawing.Size(94, 21)
        Me.TextBox1销售价2.TabIndex = 31
        Me.TextBox1销售价2.Text = "0"
        'TextBox1包装方式
        Me.TextBox1包装方式.Location = New System.Drawing.Point(364, 93)
        Me.TextBox1包装方式.Name = "TextBox1包装方式"
        Me.TextBox1包装方式.Size = New System.Drawing.Size(94, 21)
        Me.TextBox1包装方式.TabIndex = 23
        'ComboBox1型号
        Me.ComboBox1型号.FormattingEnabled = True
        Me.ComboBox1型号.Location = New System.Drawing.Point(364, 68)
        Me.ComboBox1型号.Name = "ComboBox1型号"
        Me.ComboBox1型号.Size = New System.Drawing.Size(78, 20)
        Me.ComboBox1型号.TabIndex = 15
        'ComboBox1所属分类
        Me.ComboBox1所属分类.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1所属分类.FormattingEnabled = True
        Me.ComboBox1所属分类.Location = New System.Drawing.Point(364, 118)
        Me.ComboBox1所属分类.Name = "ComboBox1所属分类"
        Me.ComboBox1所属分类.Size = New System.Drawing.Size(94, 20)
        Me.ComboBox1所属分类.TabIndex = 7
        'TextBox1自定义5
        Me.TextBox1自定义5.Location = New System.Drawing.Point(214, 202)
        Me.TextBox1自定义5.Name = "TextBox1自定义5"
        Me.TextBox1自定义5.Size = New System.Drawing.Size(94, 21)
        Me.TextBox1自定义5.TabIndex = 43
        'TextBox1自定义2
        Me.TextBox1自定义2.Location = New System.Drawing.Point(214, 176)
        Me.TextBox1自定义2.Name = "TextBox1自定义2"
        Me.TextBox1自定义2.Size = New System.Drawing.Size(93, 21)
        Me.TextBox1自定义2.TabIndex = 37
        'TextBox1销售价
        Me.TextBox1销售价.Location = New System.Drawing.Point(214, 150)
        Me.TextBox1销售价.Name = "TextBox1销售价"
        Me.TextBox1销售价.Size = New System.Drawing.Size(93, 21)
        Me.TextBox1销售价.TabIndex = 29
        Me.TextBox1销售价.Text = "0"
        'ComboBox1供应商
        Me.ComboBox1供应商.FormattingEnabled = True
        Me.ComboBox1供应商.Location = New System.Drawing.Point(214, 118)
        Me.ComboBox1供应商.Name = "ComboBox1供应商"
        Me.ComboBox1供应商.Size = New System.Drawing.Size(75, 20)
        Me.ComboBox1供应商.TabIndex = 27
        'ComboBox3产地
        Me.ComboBox3产地.FormattingEnabled = True
        Me.ComboBox3产地.Location = New System.Drawing.Point(214, 94)
        Me.ComboBox3产地.Name = "ComboBox3产地"
        Me.ComboBox3产地.Size = New System.Drawing.Size(75, 20)
        Me.ComboBox3产地.TabIndex = 19
        'ComboBox1规格
        Me.ComboBox1规格.FormattingEnabled = True
        Me.ComboBox1规格.Location = New System.Drawing.Point(214, 68)
        Me.ComboBox1规格.Name = "ComboBox1规格"
        Me.ComboBox1规格.Size = New System.Drawing.Size(75, 20)
        Me.ComboBox1规格.TabIndex = 13
        'TextBox1自定义4
        Me.TextBox1自定义4.Location = New System.Drawing.Point(63, 202)
        Me.TextBox1自定义4.Name = "TextBox1自定义4"
        Me.TextBox1自定义4.Size = New System.Drawing.Size(93, 21)
        Me.TextBox1自定义4.TabIndex = 41
        'TextBox1自定义1
        Me.TextBox1自定义1.Location = New System.Drawing.Point(63, 176)
        Me.TextBox1自定义1.Name = "TextBox1自定义1"
        Me.TextBox1自定义1.Size = New System.Drawing.Size(93, 21)
        Me.TextBox1自定义1.TabIndex = 35
        'TextBox1条码
        Me.TextBox1条码.Location = New System.Drawing.Point(63, 43)
        Me.TextBox1条码.Name = "TextBox1条码"
        Me.TextBox1条码.Size = New System.Drawing.Size(94, 21)
        Me.TextBox1条码.TabIndex = 33
        'TextBox1材质
        Me.TextBox1材质.Location = New System.Drawing.Point(63, 118)
        Me.TextBox1材质.Name = "TextBox1材质"
        Me.TextBox1材质.Size = New System.Drawing.Size(93, 21)
        Me.TextBox1材质.TabIndex = 25
        'TextBox1成本价
        Me.TextBox1成本价.Location = New System.Drawing.Point(63, 150)
        Me.TextBox1成本价.Name = "TextBox1成本价"
        Me.TextBox1成本价.Size = New System.Drawing.Size(94, 21)
        Me.TextBox1成本价.TabIndex = 21
        Me.TextBox1成本价.Text = "0"
        'ComboBox2色泽
        Me.ComboBox2色泽.FormattingEnabled = True
        Me.ComboBox2色泽.Location = New System.Drawing.Point(63, 93)
        Me.ComboBox2色泽.Name = "ComboBox2色泽"
        Me.ComboBox2色泽.Size = New System.Drawing.Size(94, 20)
        Me.ComboBox2色泽.TabIndex = 17
        'ComboBox1单位
        Me.ComboBox1单位.FormattingEnabled = True
        Me.ComboBox1单位.Location = New System.Drawing.Point(63, 68)
        Me.ComboBox1单位.Name = "ComboBox1单位"
        Me.ComboBox1单位.Size = New System.Drawing.Size(94, 20)
        Me.ComboBox1单位.TabIndex = 11
        'TextBox1产品名称
        Me.TextBox1产品名称.Location = New System.Drawing.Point(63, 20)
        Me.TextBox1产品名称.Name = "TextBox1产品名称"
        Me.TextBox1产品名称.Size = New System.Drawing.Size(395, 21)
        Me.TextBox1产品名称.TabIndex = 5
        'Button1确定添加
        Me.Button1确定添加.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.add24
        Me.Button1确定添加.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1确定添加.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1确定添加.ForeColor = System.Drawing.Color.White
        Me.Button1确定添加.Image = Global.振剑发货单打印软件.My.Resources.Resources.Add_32Blue
        Me.Button1确定添加.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1确定添加.Location = New System.Drawing.Point(478, 184)
        Me.Button1确定添加.Name = "Button1确定添加"
        Me.Button1确定添加.Size = New System.Drawing.Size(127, 44)
        Me.Button1确定添加.TabIndex = 47
        Me.Button1确定添加.Text = "确定添加"
        Me.Button1确定添加.UseVisualStyleBackColor = True
        'Button1重置表单
        Me.Button1重置表单.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.蓝色按钮
        Me.Button1重置表单.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1重置表单.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1重置表单.ForeColor = System.Drawing.Color.White
        Me.Button1重置表单.Location = New System.Drawing.Point(478, 160)
        Me.Button1重置表单.Name = "Button1重置表单"
        Me.Button1重置表单.Size = New System.Drawing.Size(127, 23)
        Me.Button1重置表单.TabIndex = 46
        Me.Button1重置表单.Text = "重置表单"
        Me.Button1重置表单.UseVisualStyleBackColor = True
        'Button1关闭添加产品
        Me.Button1关闭添加产品.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1关闭添加产品.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.蓝色按钮
        Me.Button1关闭添加产品.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1关闭添加产品.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1关闭添加产品.ForeColor = System.Drawing.Color.White
        Me.Button1关闭添加产品.Location = New System.Drawing.Point(673, 0)
        Me.Button1关闭添加产品.Name = "Button1关闭添加产品"
        Me.Button1关闭添加产品.Size = New System.Drawing.Size(38, 23)
        Me.Button1关闭添加产品.TabIndex = 1
        Me.Button1关闭添加产品.Text = "X"
        Me.Button1关闭添加产品.UseVisualStyleBackColor = True
        'Button1打开图片
        Me.Button1打开图片.Location = New System.Drawing.Point(478, 121)
        Me.Button1打开图片.Name = "Button1打开图片"
        Me.Button1打开图片.Size = New System.Drawing.Size(127, 23)
        Me.Button1打开图片.TabIndex = 3
        Me.Button1打开图片.Text = "打开图片"
        Me.Button1打开图片.UseVisualStyleBackColor = True
        'PictureBox1产品图片
        Me.PictureBox1产品图片.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1产品图片.ErrorImage = Global.振剑发货单打印软件.My.Resources.Resources.无图
        Me.PictureBox1产品图片.Image = Global.振剑发货单打印软件.My.Resources.Resources.无图
        Me.PictureBox1产品图片.InitialImage = Global.振剑发货单打印软件.My.Resources.Resources.无图
        Me.PictureBox1产品图片.Location = New System.Drawing.Point(478, 18)
        Me.PictureBox1产品图片.Name = "PictureBox1产品图片"
        Me.PictureBox1产品图片.Size = New System.Drawing.Size(127, 100)
        Me.PictureBox1产品图片.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1产品图片.TabIndex = 2
        Me.PictureBox1产品图片.TabStop = False
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(162, 205)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(53, 12)
        Me.Label20.TabIndex = 42
        Me.Label20.Text = "自定义5"
        'Label19
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 205)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 12)
        Me.Label19.TabIndex = 40
        Me.Label19.Text = "自定义4"
        'Label17
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(162, 179)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(53, 12)
        Me.Label17.TabIndex = 36
        Me.Label17.Text = "自定义2"
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 179)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 12)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "自定义1"
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(30, 47)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 12)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "条码："
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(162, 153)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 12)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "销售价2"
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(168, 121)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 12)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "所属分类"
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(30, 121)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 12)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "材质："
        'Label9
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(18, 153)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 12)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "成本价："
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(180, 96)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 12)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "产地："
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(30, 97)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 12)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "色泽："
        'TextBox1拼音编码
        Me.TextBox1拼音编码.Location = New System.Drawing.Point(214, 43)
        Me.TextBox1拼音编码.Name = "TextBox1拼音编码"
        Me.TextBox1拼音编码.Size = New System.Drawing.Size(104, 21)
        Me.TextBox1拼音编码.TabIndex = 9
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "产品名称："
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(180, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 12)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "规格："
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(30, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 12)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "单位："
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(157, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 12)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "拼音编码："
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(314, 205)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(53, 12)
        Me.Label21.TabIndex = 44
        Me.Label21.Text = "自定义6"
        'Label18
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(314, 179)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 12)
        Me.Label18.TabIndex = 38
        Me.Label18.Text = "自定义3"
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(314, 153)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 12)
        Me.Label14.TabIndex = 30
        Me.Label14.Text = "销售价1"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(308, 121)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "供 应 商："
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(332, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 12)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "型号："
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(308, 97)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 12)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "包装方式："
        'GroupBox1产品分类
        Me.GroupBox1产品分类.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1产品分类.Controls.Add(Me.CheckBox1包含子分类)
        Me.GroupBox1产品分类.Controls.Add(Me.Label26)
        Me.GroupBox1产品分类.Controls.Add(Me.Button1添加分类)
        Me.GroupBox1产品分类.Controls.Add(Me.TreeView1产品分类)
        Me.GroupBox1产品分类.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1产品分类.Name = "GroupBox1产品分类"
        Me.GroupBox1产品分类.Size = New System.Drawing.Size(179, 526)
        Me.GroupBox1产品分类.TabIndex = 2
        Me.GroupBox1产品分类.TabStop = False
        Me.GroupBox1产品分类.Text = "产品分类"
        'CheckBox1包含子分类
        Me.CheckBox1包含子分类.AutoSize = True
        Me.CheckBox1包含子分类.Location = New System.Drawing.Point(8, 64)
        Me.CheckBox1包含子分类.Name = "CheckBox1包含子分类"
        Me.CheckBox1包含子分类.Size = New System.Drawing.Size(162, 16)
        Me.CheckBox1包含子分类.TabIndex = 48
        Me.CheckBox1包含子分类.Text = "选中分类包含所有子分类"
        Me.CheckBox1包含子分类.UseVisualStyleBackColor = True
        'Label26
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(6, 46)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(161, 12)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "专业的产品路径式管理模式！"
        'Button1添加分类
        Me.Button1添加分类.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.蓝色按钮
        Me.Button1添加分类.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1添加分类.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1添加分类.ForeColor = System.Drawing.Color.White
        Me.Button1添加分类.Image = Global.振剑发货单打印软件.My.Resources.Resources.categories24
        Me.Button1添加分类.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1添加分类.Location = New System.Drawing.Point(6, 18)
        Me.Button1添加分类.Name = "Button1添加分类"
        Me.Button1添加分类.Size = New System.Drawing.Size(167, 23)
        Me.Button1添加分类.TabIndex = 1
        Me.Button1添加分类.Text = "添加产品分类"
        Me.Button1添加分类.UseVisualStyleBackColor = True
        'TreeView1产品分类
        Me.TreeView1产品分类.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TreeView1产品分类.ContextMenuStrip = Me.ContextMenuStrip1产品分类
        Me.TreeView1产品分类.Location = New System.Drawing.Point(6, 83)
        Me.TreeView1产品分类.Name = "TreeView1产品分类"
        Me.TreeView1产品分类.Size = New System.Drawing.Size(167, 437)
        Me.TreeView1产品分类.TabIndex = 0
        'ContextMenuStrip1产品分类
        Me.ContextMenuStrip1产品分类.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.读取选中分类客户ToolStripMenuItem, Me.修改选中分类ToolStripMenuItem, Me.ToolStripMenuItem1, Me.删除选中分类ToolStripMenuItem})
        Me.ContextMenuStrip1产品分类.Name = "ContextMenuStrip1产品分类"
        Me.ContextMenuStrip1产品分类.Size = New System.Drawing.Size(173, 76)
        '读取选中分类客户ToolStripMenuItem
        Me.读取选中分类客户ToolStripMenuItem.Image = Global.振剑发货单打印软件.My.Resources.Resources.[module]
        Me.读取选中分类客户ToolStripMenuItem.Name = "读取选中分类客户ToolStripMenuItem"
        Me.读取选中分类客户ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.读取选中分类客户ToolStripMenuItem.Text = "读取选中分类产品"
        '修改选中分类ToolStripMenuItem
        Me.修改选中分类ToolStripMenuItem.Image = Global.振剑发货单打印软件.My.Resources.Resources.pencil
        Me.修改选中分类ToolStripMenuItem.Name = "修改选中分类ToolStripMenuItem"
        Me.修改选中分类ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.修改选中分类ToolStripMenuItem.Text = "修改选中分类信息"
        'ToolStripMenuItem1
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(169, 6)
        '删除选中分类ToolStripMenuItem
        Me.删除选中分类ToolStripMenuItem.Image = Global.振剑发货单打印软件.My.Resources.Resources.icon_10_32_x_32
        Me.删除选中分类ToolStripMenuItem.Name = "删除选中分类ToolStripMenuItem"
        Me.删除选中分类ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.删除选中分类ToolStripMenuItem.Text = "删除选中分类"
        '产品管理
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.背景蓝1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(920, 550)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "产品管理"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "产品管理 - 振剑发货单打印软件"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1产品列表.ResumeLayout(False)
        Me.GroupBox1产品列表.PerformLayout()
        Me.Panel1分页.ResumeLayout(False)
        Me.Panel1分页.PerformLayout()
        CType(Me.DataGridView1产品列表, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1产品列表右键.ResumeLayout(False)
        Me.GroupBox1添加产品.ResumeLayout(False)
        Me.GroupBox1添加产品.PerformLayout()
        CType(Me.PictureBox1产品图片, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1产品分类.ResumeLayout(False)
        Me.GroupBox1产品分类.PerformLayout()
        Me.ContextMenuStrip1产品分类.ResumeLayout(False)
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
