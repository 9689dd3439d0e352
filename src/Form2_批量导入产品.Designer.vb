Partial Class Form2_批量导入产品
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CheckBox1第一行为标题 = New System.Windows.Forms.CheckBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.ListBox1单位 = New System.Windows.Forms.ListBox
        Me.ListBox1规格 = New System.Windows.Forms.ListBox
        Me.Button1重新读取 = New System.Windows.Forms.Button
        Me.ComboBox1表名 = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.PictureBox1雷达效果 = New System.Windows.Forms.PictureBox
        Me.Panel2EXCEL文件批量导入 = New System.Windows.Forms.Panel
        Me.GroupBox1判断重复条件 = New System.Windows.Forms.GroupBox
        Me.CheckBox1批量导入判断_条码 = New System.Windows.Forms.CheckBox
        Me.CheckBox1批量导入判断_拼音编码 = New System.Windows.Forms.CheckBox
        Me.CheckBox1批量导入判断_商品名称 = New System.Windows.Forms.CheckBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label25导入状态 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.ComboBox自定义6 = New System.Windows.Forms.ComboBox
        Me.ComboBox自定义5 = New System.Windows.Forms.ComboBox
        Me.ComboBox自定义4 = New System.Windows.Forms.ComboBox
        Me.ComboBox自定义3 = New System.Windows.Forms.ComboBox
        Me.ComboBox自定义2 = New System.Windows.Forms.ComboBox
        Me.ComboBox自定义1 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.ComboBox销售价2 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.ComboBox供应商 = New System.Windows.Forms.ComboBox
        Me.ComboBox材质 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ComboBox包装方式 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComboBox色泽 = New System.Windows.Forms.ComboBox
        Me.TextBox1产品图片前缀 = New System.Windows.Forms.TextBox
        Me.TextBox1产品图片后缀 = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.ComboBox重量 = New System.Windows.Forms.ComboBox
        Me.ComboBox规格 = New System.Windows.Forms.ComboBox
        Me.ComboBox产地 = New System.Windows.Forms.ComboBox
        Me.ComboBox销售价1 = New System.Windows.Forms.ComboBox
        Me.ComboBox成本价 = New System.Windows.Forms.ComboBox
        Me.ComboBox条码 = New System.Windows.Forms.ComboBox
        Me.ComboBox所属分类 = New System.Windows.Forms.ComboBox
        Me.ComboBox拼音编码 = New System.Windows.Forms.ComboBox
        Me.ComboBox单位 = New System.Windows.Forms.ComboBox
        Me.ComboBox1产品图片地址 = New System.Windows.Forms.ComboBox
        Me.ComboBox产品名称 = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.ComboBox型号 = New System.Windows.Forms.ComboBox
        Me.Button1确定开始批量导入 = New System.Windows.Forms.Button
        Me.DataGridView2批量导入 = New System.Windows.Forms.DataGridView
        Me.Button1选择EXCEL文件 = New System.Windows.Forms.Button
        Me.TextBox1EXCEL文件地址 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1雷达效果, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2EXCEL文件批量导入.SuspendLayout()
        Me.GroupBox1判断重复条件.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView2批量导入, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.CheckBox1第一行为标题)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.ListBox1单位)
        Me.Panel1.Controls.Add(Me.ListBox1规格)
        Me.Panel1.Controls.Add(Me.Button1重新读取)
        Me.Panel1.Controls.Add(Me.ComboBox1表名)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.PictureBox1雷达效果)
        Me.Panel1.Controls.Add(Me.Panel2EXCEL文件批量导入)
        Me.Panel1.Controls.Add(Me.DataGridView2批量导入)
        Me.Panel1.Controls.Add(Me.Button1选择EXCEL文件)
        Me.Panel1.Controls.Add(Me.TextBox1EXCEL文件地址)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(952, 516)
        Me.Panel1.TabIndex = 0
        '
        'CheckBox1第一行为标题
        '
        Me.CheckBox1第一行为标题.AutoSize = True
        Me.CheckBox1第一行为标题.Location = New System.Drawing.Point(403, 37)
        Me.CheckBox1第一行为标题.Name = "CheckBox1第一行为标题"
        Me.CheckBox1第一行为标题.Size = New System.Drawing.Size(162, 16)
        Me.CheckBox1第一行为标题.TabIndex = 27
        Me.CheckBox1第一行为标题.Text = "数据文件的第一行为标题"
        Me.CheckBox1第一行为标题.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("微软雅黑", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(874, 9)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(73, 29)
        Me.Label30.TabIndex = 25
        Me.Label30.Text = "第一步"
        '
        'ListBox1单位
        '
        Me.ListBox1单位.FormattingEnabled = True
        Me.ListBox1单位.ItemHeight = 12
        Me.ListBox1单位.Location = New System.Drawing.Point(684, 33)
        Me.ListBox1单位.Name = "ListBox1单位"
        Me.ListBox1单位.Size = New System.Drawing.Size(120, 28)
        Me.ListBox1单位.TabIndex = 24
        Me.ListBox1单位.Visible = False
        '
        'ListBox1规格
        '
        Me.ListBox1规格.FormattingEnabled = True
        Me.ListBox1规格.ItemHeight = 12
        Me.ListBox1规格.Location = New System.Drawing.Point(810, 32)
        Me.ListBox1规格.Name = "ListBox1规格"
        Me.ListBox1规格.Size = New System.Drawing.Size(120, 28)
        Me.ListBox1规格.TabIndex = 23
        Me.ListBox1规格.Visible = False
        '
        'Button1重新读取
        '
        Me.Button1重新读取.BackgroundImage = My.Resources.Resources.蓝色背景
        Me.Button1重新读取.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1重新读取.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1重新读取.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1重新读取.Image = My.Resources.Resources.杂项_刷新
        Me.Button1重新读取.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1重新读取.Location = New System.Drawing.Point(274, 32)
        Me.Button1重新读取.Name = "Button1重新读取"
        Me.Button1重新读取.Size = New System.Drawing.Size(106, 23)
        Me.Button1重新读取.TabIndex = 22
        Me.Button1重新读取.Text = "重新读取"
        Me.Button1重新读取.UseVisualStyleBackColor = True
        '
        'ComboBox1表名
        '
        Me.ComboBox1表名.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1表名.FormattingEnabled = True
        Me.ComboBox1表名.Location = New System.Drawing.Point(102, 34)
        Me.ComboBox1表名.Name = "ComboBox1表名"
        Me.ComboBox1表名.Size = New System.Drawing.Size(166, 20)
        Me.ComboBox1表名.TabIndex = 21
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(36, 37)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(71, 12)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "选择工作表"
        '
        'PictureBox1雷达效果
        '
        Me.PictureBox1雷达效果.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox1雷达效果.Image = My.Resources.Resources.加载中
        Me.PictureBox1雷达效果.Location = New System.Drawing.Point(444, 121)
        Me.PictureBox1雷达效果.Name = "PictureBox1雷达效果"
        Me.PictureBox1雷达效果.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1雷达效果.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1雷达效果.TabIndex = 19
        Me.PictureBox1雷达效果.TabStop = False
        Me.PictureBox1雷达效果.Visible = False
        '
        'Panel2EXCEL文件批量导入
        '
        Me.Panel2EXCEL文件批量导入.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2EXCEL文件批量导入.Controls.Add(Me.GroupBox1判断重复条件)
        Me.Panel2EXCEL文件批量导入.Controls.Add(Me.Label32)
        Me.Panel2EXCEL文件批量导入.Controls.Add(Me.Label25导入状态)
        Me.Panel2EXCEL文件批量导入.Controls.Add(Me.GroupBox1)
        Me.Panel2EXCEL文件批量导入.Controls.Add(Me.Button1确定开始批量导入)
        Me.Panel2EXCEL文件批量导入.Location = New System.Drawing.Point(6, 255)
        Me.Panel2EXCEL文件批量导入.Name = "Panel2EXCEL文件批量导入"
        Me.Panel2EXCEL文件批量导入.Size = New System.Drawing.Size(934, 258)
        Me.Panel2EXCEL文件批量导入.TabIndex = 18
        '
        'GroupBox1判断重复条件
        '
        Me.GroupBox1判断重复条件.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1判断重复条件.Controls.Add(Me.CheckBox1批量导入判断_条码)
        Me.GroupBox1判断重复条件.Controls.Add(Me.CheckBox1批量导入判断_拼音编码)
        Me.GroupBox1判断重复条件.Controls.Add(Me.CheckBox1批量导入判断_商品名称)
        Me.GroupBox1判断重复条件.Location = New System.Drawing.Point(314, 214)
        Me.GroupBox1判断重复条件.Name = "GroupBox1判断重复条件"
        Me.GroupBox1判断重复条件.Size = New System.Drawing.Size(301, 40)
        Me.GroupBox1判断重复条件.TabIndex = 41
        Me.GroupBox1判断重复条件.TabStop = False
        Me.GroupBox1判断重复条件.Text = "判断商品重复条件"
        '
        'CheckBox1批量导入判断_条码
        '
        Me.CheckBox1批量导入判断_条码.AutoSize = True
        Me.CheckBox1批量导入判断_条码.Location = New System.Drawing.Point(165, 18)
        Me.CheckBox1批量导入判断_条码.Name = "CheckBox1批量导入判断_条码"
        Me.CheckBox1批量导入判断_条码.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1批量导入判断_条码.TabIndex = 2
        Me.CheckBox1批量导入判断_条码.Text = "条码"
        Me.CheckBox1批量导入判断_条码.UseVisualStyleBackColor = True
        '
        'CheckBox1批量导入判断_拼音编码
        '
        Me.CheckBox1批量导入判断_拼音编码.AutoSize = True
        Me.CheckBox1批量导入判断_拼音编码.Location = New System.Drawing.Point(87, 18)
        Me.CheckBox1批量导入判断_拼音编码.Name = "CheckBox1批量导入判断_拼音编码"
        Me.CheckBox1批量导入判断_拼音编码.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox1批量导入判断_拼音编码.TabIndex = 1
        Me.CheckBox1批量导入判断_拼音编码.Text = "拼音编码"
        Me.CheckBox1批量导入判断_拼音编码.UseVisualStyleBackColor = True
        '
        'CheckBox1批量导入判断_商品名称
        '
        Me.CheckBox1批量导入判断_商品名称.AutoSize = True
        Me.CheckBox1批量导入判断_商品名称.Location = New System.Drawing.Point(7, 18)
        Me.CheckBox1批量导入判断_商品名称.Name = "CheckBox1批量导入判断_商品名称"
        Me.CheckBox1批量导入判断_商品名称.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox1批量导入判断_商品名称.TabIndex = 0
        Me.CheckBox1批量导入判断_商品名称.Text = "商品名称"
        Me.CheckBox1批量导入判断_商品名称.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("微软雅黑", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(861, 218)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(73, 29)
        Me.Label32.TabIndex = 40
        Me.Label32.Text = "第五步"
        '
        'Label25导入状态
        '
        Me.Label25导入状态.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label25导入状态.ForeColor = System.Drawing.Color.Teal
        Me.Label25导入状态.Location = New System.Drawing.Point(7, 217)
        Me.Label25导入状态.Name = "Label25导入状态"
        Me.Label25导入状态.Size = New System.Drawing.Size(292, 33)
        Me.Label25导入状态.TabIndex = 2
        Me.Label25导入状态.Text = "Label25导入状态"
        Me.Label25导入状态.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.ComboBox自定义6)
        Me.GroupBox1.Controls.Add(Me.ComboBox自定义5)
        Me.GroupBox1.Controls.Add(Me.ComboBox自定义4)
        Me.GroupBox1.Controls.Add(Me.ComboBox自定义3)
        Me.GroupBox1.Controls.Add(Me.ComboBox自定义2)
        Me.GroupBox1.Controls.Add(Me.ComboBox自定义1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.ComboBox销售价2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.ComboBox供应商)
        Me.GroupBox1.Controls.Add(Me.ComboBox材质)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.ComboBox包装方式)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ComboBox色泽)
        Me.GroupBox1.Controls.Add(Me.TextBox1产品图片前缀)
        Me.GroupBox1.Controls.Add(Me.TextBox1产品图片后缀)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.ProgressBar1)
        Me.GroupBox1.Controls.Add(Me.ComboBox重量)
        Me.GroupBox1.Controls.Add(Me.ComboBox规格)
        Me.GroupBox1.Controls.Add(Me.ComboBox产地)
        Me.GroupBox1.Controls.Add(Me.ComboBox销售价1)
        Me.GroupBox1.Controls.Add(Me.ComboBox成本价)
        Me.GroupBox1.Controls.Add(Me.ComboBox条码)
        Me.GroupBox1.Controls.Add(Me.ComboBox所属分类)
        Me.GroupBox1.Controls.Add(Me.ComboBox拼音编码)
        Me.GroupBox1.Controls.Add(Me.ComboBox单位)
        Me.GroupBox1.Controls.Add(Me.ComboBox1产品图片地址)
        Me.GroupBox1.Controls.Add(Me.ComboBox产品名称)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.ComboBox型号)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(931, 202)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "选择相对应的设置"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(475, 159)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 12)
        Me.Label11.TabIndex = 54
        Me.Label11.Text = "自定义1"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(246, 159)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 12)
        Me.Label10.TabIndex = 54
        Me.Label10.Text = "自定义1"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 159)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 54
        Me.Label9.Text = "自定义1"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(688, 134)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 12)
        Me.Label8.TabIndex = 54
        Me.Label8.Text = "自定义1"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(475, 133)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 54
        Me.Label7.Text = "自定义1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(246, 133)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 54
        Me.Label6.Text = "自定义1"
        '
        'ComboBox自定义6
        '
        Me.ComboBox自定义6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox自定义6.FormattingEnabled = True
        Me.ComboBox自定义6.Location = New System.Drawing.Point(531, 156)
        Me.ComboBox自定义6.Name = "ComboBox自定义6"
        Me.ComboBox自定义6.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox自定义6.TabIndex = 55
        '
        'ComboBox自定义5
        '
        Me.ComboBox自定义5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox自定义5.FormattingEnabled = True
        Me.ComboBox自定义5.Location = New System.Drawing.Point(302, 156)
        Me.ComboBox自定义5.Name = "ComboBox自定义5"
        Me.ComboBox自定义5.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox自定义5.TabIndex = 55
        '
        'ComboBox自定义4
        '
        Me.ComboBox自定义4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox自定义4.FormattingEnabled = True
        Me.ComboBox自定义4.Location = New System.Drawing.Point(68, 156)
        Me.ComboBox自定义4.Name = "ComboBox自定义4"
        Me.ComboBox自定义4.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox自定义4.TabIndex = 55
        '
        'ComboBox自定义3
        '
        Me.ComboBox自定义3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox自定义3.FormattingEnabled = True
        Me.ComboBox自定义3.Location = New System.Drawing.Point(744, 131)
        Me.ComboBox自定义3.Name = "ComboBox自定义3"
        Me.ComboBox自定义3.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox自定义3.TabIndex = 55
        '
        'ComboBox自定义2
        '
        Me.ComboBox自定义2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox自定义2.FormattingEnabled = True
        Me.ComboBox自定义2.Location = New System.Drawing.Point(531, 130)
        Me.ComboBox自定义2.Name = "ComboBox自定义2"
        Me.ComboBox自定义2.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox自定义2.TabIndex = 55
        '
        'ComboBox自定义1
        '
        Me.ComboBox自定义1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox自定义1.FormattingEnabled = True
        Me.ComboBox自定义1.Location = New System.Drawing.Point(302, 130)
        Me.ComboBox自定义1.Name = "ComboBox自定义1"
        Me.ComboBox自定义1.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox自定义1.TabIndex = 55
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 134)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 53
        Me.Label5.Text = "销售价2"
        '
        'ComboBox销售价2
        '
        Me.ComboBox销售价2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox销售价2.FormattingEnabled = True
        Me.ComboBox销售价2.Location = New System.Drawing.Point(68, 130)
        Me.ComboBox销售价2.Name = "ComboBox销售价2"
        Me.ComboBox销售价2.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox销售价2.TabIndex = 52
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(482, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 12)
        Me.Label4.TabIndex = 50
        Me.Label4.Text = "供应商"
        '
        'ComboBox供应商
        '
        Me.ComboBox供应商.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox供应商.FormattingEnabled = True
        Me.ComboBox供应商.Location = New System.Drawing.Point(532, 77)
        Me.ComboBox供应商.Name = "ComboBox供应商"
        Me.ComboBox供应商.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox供应商.TabIndex = 51
        '
        'ComboBox材质
        '
        Me.ComboBox材质.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox材质.FormattingEnabled = True
        Me.ComboBox材质.Location = New System.Drawing.Point(744, 78)
        Me.ComboBox材质.Name = "ComboBox材质"
        Me.ComboBox材质.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox材质.TabIndex = 49
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(703, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 12)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "材质"
        '
        'ComboBox包装方式
        '
        Me.ComboBox包装方式.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox包装方式.FormattingEnabled = True
        Me.ComboBox包装方式.Location = New System.Drawing.Point(532, 48)
        Me.ComboBox包装方式.Name = "ComboBox包装方式"
        Me.ComboBox包装方式.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox包装方式.TabIndex = 47
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(467, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "包装方式"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(261, 107)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 12)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "色泽"
        '
        'ComboBox色泽
        '
        Me.ComboBox色泽.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox色泽.FormattingEnabled = True
        Me.ComboBox色泽.Location = New System.Drawing.Point(302, 103)
        Me.ComboBox色泽.Name = "ComboBox色泽"
        Me.ComboBox色泽.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox色泽.TabIndex = 45
        '
        'TextBox1产品图片前缀
        '
        Me.TextBox1产品图片前缀.Location = New System.Drawing.Point(68, 103)
        Me.TextBox1产品图片前缀.Name = "TextBox1产品图片前缀"
        Me.TextBox1产品图片前缀.Size = New System.Drawing.Size(42, 21)
        Me.TextBox1产品图片前缀.TabIndex = 42
        '
        'TextBox1产品图片后缀
        '
        Me.TextBox1产品图片后缀.Location = New System.Drawing.Point(193, 103)
        Me.TextBox1产品图片后缀.Name = "TextBox1产品图片后缀"
        Me.TextBox1产品图片后缀.Size = New System.Drawing.Size(39, 21)
        Me.TextBox1产品图片后缀.TabIndex = 41
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(6, 108)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(59, 12)
        Me.Label34.TabIndex = 40
        Me.Label34.Text = "产品图片"
        '
        'Label31
        '
        Me.Label31.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("微软雅黑", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(865, 52)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(73, 29)
        Me.Label31.TabIndex = 39
        Me.Label31.Text = "第三步"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(686, 107)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 12)
        Me.Label27.TabIndex = 37
        Me.Label27.Text = "零售价1"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 184)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(919, 12)
        Me.ProgressBar1.TabIndex = 36
        '
        'ComboBox重量
        '
        Me.ComboBox重量.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox重量.FormattingEnabled = True
        Me.ComboBox重量.Location = New System.Drawing.Point(744, 22)
        Me.ComboBox重量.Name = "ComboBox重量"
        Me.ComboBox重量.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox重量.TabIndex = 35
        '
        'ComboBox规格
        '
        Me.ComboBox规格.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox规格.FormattingEnabled = True
        Me.ComboBox规格.Location = New System.Drawing.Point(744, 50)
        Me.ComboBox规格.Name = "ComboBox规格"
        Me.ComboBox规格.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox规格.TabIndex = 35
        '
        'ComboBox产地
        '
        Me.ComboBox产地.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox产地.FormattingEnabled = True
        Me.ComboBox产地.Location = New System.Drawing.Point(302, 76)
        Me.ComboBox产地.Name = "ComboBox产地"
        Me.ComboBox产地.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox产地.TabIndex = 35
        '
        'ComboBox销售价1
        '
        Me.ComboBox销售价1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox销售价1.FormattingEnabled = True
        Me.ComboBox销售价1.Location = New System.Drawing.Point(744, 103)
        Me.ComboBox销售价1.Name = "ComboBox销售价1"
        Me.ComboBox销售价1.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox销售价1.TabIndex = 35
        '
        'ComboBox成本价
        '
        Me.ComboBox成本价.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox成本价.FormattingEnabled = True
        Me.ComboBox成本价.Location = New System.Drawing.Point(531, 104)
        Me.ComboBox成本价.Name = "ComboBox成本价"
        Me.ComboBox成本价.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox成本价.TabIndex = 35
        '
        'ComboBox条码
        '
        Me.ComboBox条码.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox条码.FormattingEnabled = True
        Me.ComboBox条码.Location = New System.Drawing.Point(531, 22)
        Me.ComboBox条码.Name = "ComboBox条码"
        Me.ComboBox条码.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox条码.TabIndex = 35
        '
        'ComboBox所属分类
        '
        Me.ComboBox所属分类.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox所属分类.FormattingEnabled = True
        Me.ComboBox所属分类.Location = New System.Drawing.Point(302, 50)
        Me.ComboBox所属分类.Name = "ComboBox所属分类"
        Me.ComboBox所属分类.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox所属分类.TabIndex = 35
        '
        'ComboBox拼音编码
        '
        Me.ComboBox拼音编码.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox拼音编码.FormattingEnabled = True
        Me.ComboBox拼音编码.Location = New System.Drawing.Point(302, 22)
        Me.ComboBox拼音编码.Name = "ComboBox拼音编码"
        Me.ComboBox拼音编码.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox拼音编码.TabIndex = 35
        '
        'ComboBox单位
        '
        Me.ComboBox单位.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox单位.FormattingEnabled = True
        Me.ComboBox单位.Location = New System.Drawing.Point(68, 50)
        Me.ComboBox单位.Name = "ComboBox单位"
        Me.ComboBox单位.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox单位.TabIndex = 35
        '
        'ComboBox1产品图片地址
        '
        Me.ComboBox1产品图片地址.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1产品图片地址.FormattingEnabled = True
        Me.ComboBox1产品图片地址.Location = New System.Drawing.Point(112, 103)
        Me.ComboBox1产品图片地址.Name = "ComboBox1产品图片地址"
        Me.ComboBox1产品图片地址.Size = New System.Drawing.Size(77, 20)
        Me.ComboBox1产品图片地址.TabIndex = 35
        '
        'ComboBox产品名称
        '
        Me.ComboBox产品名称.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox产品名称.FormattingEnabled = True
        Me.ComboBox产品名称.Location = New System.Drawing.Point(68, 22)
        Me.ComboBox产品名称.Name = "ComboBox产品名称"
        Me.ComboBox产品名称.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox产品名称.TabIndex = 35
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(261, 80)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(35, 12)
        Me.Label22.TabIndex = 33
        Me.Label22.Text = "产地"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(706, 26)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(35, 12)
        Me.Label23.TabIndex = 32
        Me.Label23.Text = "重量"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(490, 26)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(35, 12)
        Me.Label24.TabIndex = 31
        Me.Label24.Text = "条码"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(27, 82)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(35, 12)
        Me.Label25.TabIndex = 30
        Me.Label25.Text = "型号"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(478, 108)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(47, 12)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "成本价"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(237, 54)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(59, 12)
        Me.Label16.TabIndex = 28
        Me.Label16.Text = "所属分类"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(30, 54)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(35, 12)
        Me.Label17.TabIndex = 27
        Me.Label17.Text = "单位"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(703, 54)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 12)
        Me.Label18.TabIndex = 26
        Me.Label18.Text = "规格"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(237, 26)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(59, 12)
        Me.Label19.TabIndex = 25
        Me.Label19.Text = "拼音编码"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(6, 26)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(59, 12)
        Me.Label20.TabIndex = 24
        Me.Label20.Text = "商品名称"
        '
        'ComboBox型号
        '
        Me.ComboBox型号.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox型号.FormattingEnabled = True
        Me.ComboBox型号.Location = New System.Drawing.Point(68, 78)
        Me.ComboBox型号.Name = "ComboBox型号"
        Me.ComboBox型号.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox型号.TabIndex = 35
        '
        'Button1确定开始批量导入
        '
        Me.Button1确定开始批量导入.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button1确定开始批量导入.BackgroundImage = My.Resources.Resources.红色背景
        Me.Button1确定开始批量导入.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1确定开始批量导入.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1确定开始批量导入.ForeColor = System.Drawing.Color.White
        Me.Button1确定开始批量导入.Image = My.Resources.Resources.导出
        Me.Button1确定开始批量导入.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1确定开始批量导入.Location = New System.Drawing.Point(646, 212)
        Me.Button1确定开始批量导入.Name = "Button1确定开始批量导入"
        Me.Button1确定开始批量导入.Size = New System.Drawing.Size(198, 43)
        Me.Button1确定开始批量导入.TabIndex = 0
        Me.Button1确定开始批量导入.Text = "确定开始批量导入"
        Me.Button1确定开始批量导入.UseVisualStyleBackColor = True
        '
        'DataGridView2批量导入
        '
        Me.DataGridView2批量导入.AllowUserToAddRows = False
        Me.DataGridView2批量导入.AllowUserToDeleteRows = False
        Me.DataGridView2批量导入.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2批量导入.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2批量导入.Location = New System.Drawing.Point(6, 62)
        Me.DataGridView2批量导入.Name = "DataGridView2批量导入"
        Me.DataGridView2批量导入.ReadOnly = True
        Me.DataGridView2批量导入.RowTemplate.Height = 23
        Me.DataGridView2批量导入.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2批量导入.Size = New System.Drawing.Size(934, 187)
        Me.DataGridView2批量导入.TabIndex = 17
        '
        'Button1选择EXCEL文件
        '
        Me.Button1选择EXCEL文件.BackgroundImage = My.Resources.Resources.青色背景
        Me.Button1选择EXCEL文件.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1选择EXCEL文件.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1选择EXCEL文件.ForeColor = System.Drawing.Color.White
        Me.Button1选择EXCEL文件.Image = My.Resources.Resources.档案室_读取1
        Me.Button1选择EXCEL文件.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1选择EXCEL文件.Location = New System.Drawing.Point(570, 4)
        Me.Button1选择EXCEL文件.Name = "Button1选择EXCEL文件"
        Me.Button1选择EXCEL文件.Size = New System.Drawing.Size(119, 23)
        Me.Button1选择EXCEL文件.TabIndex = 16
        Me.Button1选择EXCEL文件.Text = "选择EXCEL文件"
        Me.Button1选择EXCEL文件.UseVisualStyleBackColor = True
        '
        'TextBox1EXCEL文件地址
        '
        Me.TextBox1EXCEL文件地址.Location = New System.Drawing.Point(102, 6)
        Me.TextBox1EXCEL文件地址.Name = "TextBox1EXCEL文件地址"
        Me.TextBox1EXCEL文件地址.Size = New System.Drawing.Size(462, 21)
        Me.TextBox1EXCEL文件地址.TabIndex = 15
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(95, 12)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "选择EXCEL文件:"
        '
        'Form2_批量导入产品
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.申请单管理_白云
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(952, 516)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Form2_批量导入产品"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "数据导入 客户资料及商品资料"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1雷达效果, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2EXCEL文件批量导入.ResumeLayout(False)
        Me.Panel2EXCEL文件批量导入.PerformLayout()
        Me.GroupBox1判断重复条件.ResumeLayout(False)
        Me.GroupBox1判断重复条件.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView2批量导入, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
