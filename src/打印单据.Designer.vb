Partial Class 打印单据
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(打印单据))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.TextBox1客户编码 = New System.Windows.Forms.TextBox()
		Me.TextBox1客户id = New System.Windows.Forms.TextBox()
		Me.DataGridView1产品列表 = New System.Windows.Forms.DataGridView()
		Me.Column1序号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column1编号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column1产品名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column1数量 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column1单位 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column1单价 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column1重量 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column1金额 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column1规格 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column1型号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column1备注 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column1条码 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column1拼音编码 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column1供应商 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column1色泽 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column1产地 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column1包装方式 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column1材质 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column1成本价 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column1销售价1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column1销售价2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column1自定义1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column1自定义2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column1自定义3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column1自定义4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column1自定义5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.Column1自定义6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
		Me.删除选中行ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
		Me.添加行ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
		Me.显示数据库列ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
		Me.设置产品列名称及排序ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
		Me.TextBox1单号前缀 = New System.Windows.Forms.TextBox()
		Me.GroupBox1客户资料 = New System.Windows.Forms.GroupBox()
		Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
		Me.Panel1客户ID = New System.Windows.Forms.Panel()
		Me.Label11 = New System.Windows.Forms.Label()
		Me.Panel1客户编码 = New System.Windows.Forms.Panel()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.PictureBox1选择客户 = New System.Windows.Forms.PictureBox()
		Me.Panel1客户名称 = New System.Windows.Forms.Panel()
		Me.TextBox1客户名称 = New System.Windows.Forms.TextBox()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Panel1联系人 = New System.Windows.Forms.Panel()
		Me.TextBox1联系人 = New System.Windows.Forms.TextBox()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Panel1手机 = New System.Windows.Forms.Panel()
		Me.TextBox1手机 = New System.Windows.Forms.TextBox()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.Panel1电话 = New System.Windows.Forms.Panel()
		Me.TextBox1电话 = New System.Windows.Forms.TextBox()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.Panel1传真 = New System.Windows.Forms.Panel()
		Me.TextBox2传真 = New System.Windows.Forms.TextBox()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.Panel1送货地址 = New System.Windows.Forms.Panel()
		Me.TextBox1送货地址 = New System.Windows.Forms.TextBox()
		Me.Label17 = New System.Windows.Forms.Label()
		Me.Panel1业务员 = New System.Windows.Forms.Panel()
		Me.ComboBox1业务员 = New System.Windows.Forms.ComboBox()
		Me.Label1业务员 = New System.Windows.Forms.Label()
		Me.Panel1合同编号 = New System.Windows.Forms.Panel()
		Me.TextBox2合同编号 = New System.Windows.Forms.TextBox()
		Me.Label9 = New System.Windows.Forms.Label()
		Me.Panel1结账方式 = New System.Windows.Forms.Panel()
		Me.Button1结账方式管理 = New System.Windows.Forms.Button()
		Me.ComboBox1结账方式 = New System.Windows.Forms.ComboBox()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Panel1送货车 = New System.Windows.Forms.Panel()
		Me.Button1送货车管理 = New System.Windows.Forms.Button()
		Me.ComboBox1送货车 = New System.Windows.Forms.ComboBox()
		Me.Label1送货车 = New System.Windows.Forms.Label()
		Me.Panel1单号 = New System.Windows.Forms.Panel()
		Me.TextBox1单号 = New System.Windows.Forms.TextBox()
		Me.Label14 = New System.Windows.Forms.Label()
		Me.Panel1送货日期 = New System.Windows.Forms.Panel()
		Me.DateTimePicker1送货日期 = New System.Windows.Forms.DateTimePicker()
		Me.Label10 = New System.Windows.Forms.Label()
		Me.Panel1备注 = New System.Windows.Forms.Panel()
		Me.TextBox1备注 = New System.Windows.Forms.TextBox()
		Me.Label备注 = New System.Windows.Forms.Label()
		Me.Panel1备注1 = New System.Windows.Forms.Panel()
		Me.TextBox1备注1 = New System.Windows.Forms.TextBox()
		Me.Label1备注1 = New System.Windows.Forms.Label()
		Me.Panel1备注2 = New System.Windows.Forms.Panel()
		Me.TextBox1备注2 = New System.Windows.Forms.TextBox()
		Me.Label1备注2 = New System.Windows.Forms.Label()
		Me.Panel1备注3 = New System.Windows.Forms.Panel()
		Me.TextBox1备注3 = New System.Windows.Forms.TextBox()
		Me.Label1备注3 = New System.Windows.Forms.Label()
		Me.Panel1备注4 = New System.Windows.Forms.Panel()
		Me.TextBox1备注4 = New System.Windows.Forms.TextBox()
		Me.Label1备注4 = New System.Windows.Forms.Label()
		Me.Panel1备注5 = New System.Windows.Forms.Panel()
		Me.TextBox1备注5 = New System.Windows.Forms.TextBox()
		Me.Label1备注5 = New System.Windows.Forms.Label()
		Me.Panel1备注6 = New System.Windows.Forms.Panel()
		Me.TextBox1备注6 = New System.Windows.Forms.TextBox()
		Me.Label1备注6 = New System.Windows.Forms.Label()
		Me.Button1邦定自定义标签 = New System.Windows.Forms.Button()
		Me.GroupBox1表尾 = New System.Windows.Forms.GroupBox()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.ComboBox1计算公式 = New System.Windows.Forms.ComboBox()
		Me.Panel1优惠 = New System.Windows.Forms.Panel()
		Me.TextBox1优惠 = New System.Windows.Forms.TextBox()
		Me.Label24 = New System.Windows.Forms.Label()
		Me.Label26优惠总额 = New System.Windows.Forms.Label()
		Me.TextBox1优惠后总额 = New System.Windows.Forms.TextBox()
		Me.PictureBox1优惠问号 = New System.Windows.Forms.PictureBox()
		Me.Panel1运费 = New System.Windows.Forms.Panel()
		Me.TextBox1运费 = New System.Windows.Forms.TextBox()
		Me.Label24运费 = New System.Windows.Forms.Label()
		Me.Button1版面控件设置 = New System.Windows.Forms.Button()
		Me.Button1重选模板 = New System.Windows.Forms.Button()
		Me.TextBox1打印模板 = New System.Windows.Forms.TextBox()
		Me.Label23 = New System.Windows.Forms.Label()
		Me.Button1关闭程序 = New System.Windows.Forms.Button()
		Me.Button1确定打印 = New System.Windows.Forms.Button()
		Me.ComboBox1打印方式 = New System.Windows.Forms.ComboBox()
		Me.Panel2xls设置 = New System.Windows.Forms.Panel()
		Me.TextBox1Excel模板产品名称宽度 = New System.Windows.Forms.TextBox()
		Me.Label25 = New System.Windows.Forms.Label()
		Me.ListBox1使用过标签集 = New System.Windows.Forms.ListBox()
		Me.TextBox1上移 = New System.Windows.Forms.TextBox()
		Me.Label26 = New System.Windows.Forms.Label()
		Me.TextBox1左移 = New System.Windows.Forms.TextBox()
		Me.TextBox2excel模板存放路径 = New System.Windows.Forms.TextBox()
		Me.Panel2纸张尺寸 = New System.Windows.Forms.Panel()
		Me.TextBox1打印尺寸高 = New System.Windows.Forms.TextBox()
		Me.TextBox1打印尺寸宽 = New System.Windows.Forms.TextBox()
		Me.Label22 = New System.Windows.Forms.Label()
		Me.ComboBox1纸张大小选择 = New System.Windows.Forms.ComboBox()
		Me.Button1打印预览 = New System.Windows.Forms.Button()
		Me.Button1保存订单 = New System.Windows.Forms.Button()
		Me.ComboBox1订单状态 = New System.Windows.Forms.ComboBox()
		Me.TextBox1制表人 = New System.Windows.Forms.TextBox()
		Me.Label16 = New System.Windows.Forms.Label()
		Me.TextBox1制表日期 = New System.Windows.Forms.TextBox()
		Me.Label15 = New System.Windows.Forms.Label()
		Me.Label21 = New System.Windows.Forms.Label()
		Me.Panel1父 = New System.Windows.Forms.Panel()
		Me.Panel1提示11 = New System.Windows.Forms.Panel()
		Me.LinkLabel1重命名列名称 = New System.Windows.Forms.LinkLabel()
		Me.Label11提示 = New System.Windows.Forms.Label()
		Me.Label1提示2 = New System.Windows.Forms.Label()
		Me.Panel2自定义字段 = New System.Windows.Forms.Panel()
		Me.GroupBox1自定义字段 = New System.Windows.Forms.GroupBox()
		Me.WebBrowser1打印 = New System.Windows.Forms.WebBrowser()
		Me.RichTextBox1自定义标签 = New System.Windows.Forms.RichTextBox()
		Me.RichTextBox1xls标签 = New System.Windows.Forms.RichTextBox()
		Me.Panel2客户信息 = New System.Windows.Forms.Panel()
		Me.Label21纸张宽度 = New System.Windows.Forms.Label()
		Me.TextBox1客户自定义6 = New System.Windows.Forms.TextBox()
		Me.TextBox1客户自定义5 = New System.Windows.Forms.TextBox()
		Me.TextBox1客户自定义4 = New System.Windows.Forms.TextBox()
		Me.TextBox1客户自定义3 = New System.Windows.Forms.TextBox()
		Me.TextBox1客户自定义2 = New System.Windows.Forms.TextBox()
		Me.TextBox1客户自定义1 = New System.Windows.Forms.TextBox()
		Me.TextBox1客户注册资金 = New System.Windows.Forms.TextBox()
		Me.TextBox1客户银行开户名称 = New System.Windows.Forms.TextBox()
		Me.TextBox1客户银行帐号 = New System.Windows.Forms.TextBox()
		Me.TextBox1客户开户银行 = New System.Windows.Forms.TextBox()
		Me.TextBox1客户法人代表 = New System.Windows.Forms.TextBox()
		Me.TextBox1客户网站 = New System.Windows.Forms.TextBox()
		Me.TextBox1客户邮箱 = New System.Windows.Forms.TextBox()
		Me.TextBox1客户QQ = New System.Windows.Forms.TextBox()
		Me.PictureBox1商标 = New System.Windows.Forms.PictureBox()
		Me.RichTextBox1自定义字段 = New System.Windows.Forms.RichTextBox()
		Me.Label23提示 = New System.Windows.Forms.Label()
		Me.PictureBox1打印 = New System.Windows.Forms.PictureBox()
		Me.Panel1打印模板 = New System.Windows.Forms.Panel()
		Me.Panel2统计 = New System.Windows.Forms.Panel()
		Me.Panel1总额 = New System.Windows.Forms.Panel()
		Me.TextBox1统计总额 = New System.Windows.Forms.TextBox()
		Me.Label19 = New System.Windows.Forms.Label()
		Me.Label20 = New System.Windows.Forms.Label()
		Me.Panel1数量 = New System.Windows.Forms.Panel()
		Me.TextBox1统计数量 = New System.Windows.Forms.TextBox()
		Me.Label18 = New System.Windows.Forms.Label()
		Me.Panel1状态 = New System.Windows.Forms.Panel()
		Me.Panel1制表人 = New System.Windows.Forms.Panel()
		Me.Panel1制表日期 = New System.Windows.Forms.Panel()
		Me.Label21统计单位 = New System.Windows.Forms.Label()
		Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
		Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
		Me.Timer1打印 = New System.Windows.Forms.Timer(Me.components)
		Me.Timer1提示 = New System.Windows.Forms.Timer(Me.components)
		Me.Timer1确定打印 = New System.Windows.Forms.Timer(Me.components)
		CType(Me.DataGridView1产品列表, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.ContextMenuStrip1.SuspendLayout()
		Me.GroupBox1客户资料.SuspendLayout()
		Me.FlowLayoutPanel1.SuspendLayout()
		Me.Panel1客户ID.SuspendLayout()
		Me.Panel1客户编码.SuspendLayout()
		CType(Me.PictureBox1选择客户, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Panel1客户名称.SuspendLayout()
		Me.Panel1联系人.SuspendLayout()
		Me.Panel1手机.SuspendLayout()
		Me.Panel1电话.SuspendLayout()
		Me.Panel1传真.SuspendLayout()
		Me.Panel1送货地址.SuspendLayout()
		Me.Panel1业务员.SuspendLayout()
		Me.Panel1合同编号.SuspendLayout()
		Me.Panel1结账方式.SuspendLayout()
		Me.Panel1送货车.SuspendLayout()
		Me.Panel1单号.SuspendLayout()
		Me.Panel1送货日期.SuspendLayout()
		Me.Panel1备注.SuspendLayout()
		Me.Panel1备注1.SuspendLayout()
		Me.Panel1备注2.SuspendLayout()
		Me.Panel1备注3.SuspendLayout()
		Me.Panel1备注4.SuspendLayout()
		Me.Panel1备注5.SuspendLayout()
		Me.Panel1备注6.SuspendLayout()
		Me.GroupBox1表尾.SuspendLayout()
		Me.Panel1优惠.SuspendLayout()
		CType(Me.PictureBox1优惠问号, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Panel1运费.SuspendLayout()
		Me.Panel2xls设置.SuspendLayout()
		Me.Panel2纸张尺寸.SuspendLayout()
		Me.Panel1父.SuspendLayout()
		Me.Panel1提示11.SuspendLayout()
		Me.Panel2自定义字段.SuspendLayout()
		Me.GroupBox1自定义字段.SuspendLayout()
		Me.Panel2客户信息.SuspendLayout()
		CType(Me.PictureBox1商标, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PictureBox1打印, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Panel2统计.SuspendLayout()
		Me.Panel1总额.SuspendLayout()
		Me.Panel1数量.SuspendLayout()
		Me.Panel1状态.SuspendLayout()
		Me.Panel1制表人.SuspendLayout()
		Me.Panel1制表日期.SuspendLayout()
		Me.SuspendLayout()
		'
		'TextBox1客户编码
		'
		Me.TextBox1客户编码.Location = New System.Drawing.Point(75, 5)
		Me.TextBox1客户编码.Name = "TextBox1客户编码"
		Me.TextBox1客户编码.Size = New System.Drawing.Size(111, 21)
		Me.TextBox1客户编码.TabIndex = 2
		Me.ToolTip1.SetToolTip(Me.TextBox1客户编码, "输入客户编码，可以自动调用数据库客户资料")
		'
		'TextBox1客户id
		'
		Me.TextBox1客户id.Location = New System.Drawing.Point(54, 5)
		Me.TextBox1客户id.Name = "TextBox1客户id"
		Me.TextBox1客户id.Size = New System.Drawing.Size(143, 21)
		Me.TextBox1客户id.TabIndex = 1
		Me.ToolTip1.SetToolTip(Me.TextBox1客户id, "这个是客户在数据库的内部编号，不需要填写。")
		'
		'DataGridView1产品列表
		'
		Me.DataGridView1产品列表.AllowUserToAddRows = False
		Me.DataGridView1产品列表.AllowUserToOrderColumns = True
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
		Me.DataGridView1产品列表.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1序号, Me.Column1编号, Me.Column1产品名称, Me.Column1数量, Me.Column1单位, Me.Column1单价, Me.Column1重量, Me.Column1金额, Me.Column1规格, Me.Column1型号, Me.Column1备注, Me.Column1条码, Me.Column1拼音编码, Me.Column1供应商, Me.Column1色泽, Me.Column1产地, Me.Column1包装方式, Me.Column1材质, Me.Column1成本价, Me.Column1销售价1, Me.Column1销售价2, Me.Column1自定义1, Me.Column1自定义2, Me.Column1自定义3, Me.Column1自定义4, Me.Column1自定义5, Me.Column1自定义6})
		Me.DataGridView1产品列表.ContextMenuStrip = Me.ContextMenuStrip1
		Me.DataGridView1产品列表.Location = New System.Drawing.Point(12, 261)
		Me.DataGridView1产品列表.Name = "DataGridView1产品列表"
		Me.DataGridView1产品列表.RowHeadersVisible = False
		DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		Me.DataGridView1产品列表.RowsDefaultCellStyle = DataGridViewCellStyle8
		Me.DataGridView1产品列表.RowTemplate.Height = 23
		Me.DataGridView1产品列表.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.DataGridView1产品列表.Size = New System.Drawing.Size(896, 53)
		Me.DataGridView1产品列表.TabIndex = 1
		Me.ToolTip1.SetToolTip(Me.DataGridView1产品列表, "输入产品货号或产品名称自动获取产品列表。")
		'
		'Column1序号
		'
		Me.Column1序号.HeaderText = "序"
		Me.Column1序号.Name = "Column1序号"
		Me.Column1序号.Width = 50
		'
		'Column1编号
		'
		Me.Column1编号.HeaderText = "编号"
		Me.Column1编号.Name = "Column1编号"
		Me.Column1编号.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
		Me.Column1编号.Visible = False
		Me.Column1编号.Width = 40
		'
		'Column1产品名称
		'
		Me.Column1产品名称.HeaderText = "产品名称"
		Me.Column1产品名称.Name = "Column1产品名称"
		Me.Column1产品名称.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
		Me.Column1产品名称.Width = 188
		'
		'Column1数量
		'
		DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		DataGridViewCellStyle2.Format = "0.00"
		DataGridViewCellStyle2.NullValue = Nothing
		Me.Column1数量.DefaultCellStyle = DataGridViewCellStyle2
		Me.Column1数量.HeaderText = "数量"
		Me.Column1数量.Name = "Column1数量"
		Me.Column1数量.Width = 60
		'
		'Column1单位
		'
		Me.Column1单位.HeaderText = "单位"
		Me.Column1单位.Name = "Column1单位"
		Me.Column1单位.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
		Me.Column1单位.Width = 60
		'
		'Column1单价
		'
		DataGridViewCellStyle3.Format = "0.00"
		DataGridViewCellStyle3.NullValue = "0.00"
		Me.Column1单价.DefaultCellStyle = DataGridViewCellStyle3
		Me.Column1单价.HeaderText = "单价"
		Me.Column1单价.Name = "Column1单价"
		Me.Column1单价.Width = 80
		'
		'Column1重量
		'
		Me.Column1重量.HeaderText = "重量"
		Me.Column1重量.Name = "Column1重量"
		Me.Column1重量.Width = 80
		'
		'Column1金额
		'
		DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		DataGridViewCellStyle4.Format = "0.00"
		DataGridViewCellStyle4.NullValue = "0.00"
		Me.Column1金额.DefaultCellStyle = DataGridViewCellStyle4
		Me.Column1金额.HeaderText = "金额"
		Me.Column1金额.Name = "Column1金额"
		'
		'Column1规格
		'
		Me.Column1规格.HeaderText = "规格"
		Me.Column1规格.Name = "Column1规格"
		Me.Column1规格.Width = 70
		'
		'Column1型号
		'
		Me.Column1型号.HeaderText = "型号"
		Me.Column1型号.Name = "Column1型号"
		'
		'Column1备注
		'
		Me.Column1备注.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
		Me.Column1备注.HeaderText = "备注"
		Me.Column1备注.MinimumWidth = 80
		Me.Column1备注.Name = "Column1备注"
		'
		'Column1条码
		'
		Me.Column1条码.HeaderText = "条码"
		Me.Column1条码.Name = "Column1条码"
		'
		'Column1拼音编码
		'
		Me.Column1拼音编码.HeaderText = "拼音码"
		Me.Column1拼音编码.Name = "Column1拼音编码"
		'
		'Column1供应商
		'
		Me.Column1供应商.HeaderText = "供应商"
		Me.Column1供应商.Name = "Column1供应商"
		'
		'Column1色泽
		'
		Me.Column1色泽.HeaderText = "色泽"
		Me.Column1色泽.Name = "Column1色泽"
		'
		'Column1产地
		'
		Me.Column1产地.HeaderText = "产地"
		Me.Column1产地.Name = "Column1产地"
		'
		'Column1包装方式
		'
		Me.Column1包装方式.HeaderText = "包装方式"
		Me.Column1包装方式.Name = "Column1包装方式"
		'
		'Column1材质
		'
		Me.Column1材质.HeaderText = "材质"
		Me.Column1材质.Name = "Column1材质"
		'
		'Column1成本价
		'
		Me.Column1成本价.HeaderText = "成本价"
		Me.Column1成本价.Name = "Column1成本价"
		'
		'Column1销售价1
		'
		Me.Column1销售价1.HeaderText = "销售价1"
		Me.Column1销售价1.Name = "Column1销售价1"
		'
		'Column1销售价2
		'
		Me.Column1销售价2.HeaderText = "销售价2"
		Me.Column1销售价2.Name = "Column1销售价2"
		'
		'Column1自定义1
		'
		Me.Column1自定义1.HeaderText = "自定义1"
		Me.Column1自定义1.Name = "Column1自定义1"
		'
		'Column1自定义2
		'
		Me.Column1自定义2.HeaderText = "自定义2"
		Me.Column1自定义2.Name = "Column1自定义2"
		'
		'Column1自定义3
		'
		Me.Column1自定义3.HeaderText = "自定义3"
		Me.Column1自定义3.Name = "Column1自定义3"
		'
		'Column1自定义4
		'
		Me.Column1自定义4.HeaderText = "自定义4"
		Me.Column1自定义4.Name = "Column1自定义4"
		'
		'Column1自定义5
		'
		Me.Column1自定义5.HeaderText = "自定义5"
		Me.Column1自定义5.Name = "Column1自定义5"
		'
		'Column1自定义6
		'
		Me.Column1自定义6.HeaderText = "自定义6"
		Me.Column1自定义6.Name = "Column1自定义6"
		'
		'ContextMenuStrip1
		'
		Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.删除选中行ToolStripMenuItem, Me.ToolStripMenuItem1, Me.添加行ToolStripMenuItem, Me.ToolStripMenuItem2, Me.显示数据库列ToolStripMenuItem, Me.ToolStripMenuItem3, Me.设置产品列名称及排序ToolStripMenuItem})
		Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
		Me.ContextMenuStrip1.Size = New System.Drawing.Size(197, 110)
		'
		'删除选中行ToolStripMenuItem
		'
		Me.删除选中行ToolStripMenuItem.Image = Global.图片.M_删除
		Me.删除选中行ToolStripMenuItem.Name = "删除选中行ToolStripMenuItem"
		Me.删除选中行ToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
		Me.删除选中行ToolStripMenuItem.Text = "删除选中行"
		'
		'ToolStripMenuItem1
		'
		Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
		Me.ToolStripMenuItem1.Size = New System.Drawing.Size(193, 6)
		'
		'添加行ToolStripMenuItem
		'
		Me.添加行ToolStripMenuItem.Image = Global.图片.M_添加
		Me.添加行ToolStripMenuItem.Name = "添加行ToolStripMenuItem"
		Me.添加行ToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
		Me.添加行ToolStripMenuItem.Text = "添加行"
		'
		'ToolStripMenuItem2
		'
		Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
		Me.ToolStripMenuItem2.Size = New System.Drawing.Size(193, 6)
		'
		'显示数据库列ToolStripMenuItem
		'
		Me.显示数据库列ToolStripMenuItem.Image = Global.图片.M_11关键词
		Me.显示数据库列ToolStripMenuItem.Name = "显示数据库列ToolStripMenuItem"
		Me.显示数据库列ToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
		Me.显示数据库列ToolStripMenuItem.Text = "显示资料库中的所有列"
		'
		'ToolStripMenuItem3
		'
		Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
		Me.ToolStripMenuItem3.Size = New System.Drawing.Size(193, 6)
		'
		'设置产品列名称及排序ToolStripMenuItem
		'
		Me.设置产品列名称及排序ToolStripMenuItem.Image = Global.图片.S_13排序
		Me.设置产品列名称及排序ToolStripMenuItem.Name = "设置产品列名称及排序ToolStripMenuItem"
		Me.设置产品列名称及排序ToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
		Me.设置产品列名称及排序ToolStripMenuItem.Text = "重命名产品列名称及排序"
		'
		'TextBox1单号前缀
		'
		Me.TextBox1单号前缀.Location = New System.Drawing.Point(50, 5)
		Me.TextBox1单号前缀.Name = "TextBox1单号前缀"
		Me.TextBox1单号前缀.Size = New System.Drawing.Size(40, 21)
		Me.TextBox1单号前缀.TabIndex = 29
		Me.TextBox1单号前缀.Text = "D"
		Me.ToolTip1.SetToolTip(Me.TextBox1单号前缀, "单号默认有时间按天组成，用户可以将前缀设置为一周中的第几天，如1,2,6.")
		'
		'GroupBox1客户资料
		'
		Me.GroupBox1客户资料.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.GroupBox1客户资料.Controls.Add(Me.FlowLayoutPanel1)
		Me.GroupBox1客户资料.Location = New System.Drawing.Point(12, 3)
		Me.GroupBox1客户资料.Name = "GroupBox1客户资料"
		Me.GroupBox1客户资料.Size = New System.Drawing.Size(896, 232)
		Me.GroupBox1客户资料.TabIndex = 0
		Me.GroupBox1客户资料.TabStop = False
		'
		'FlowLayoutPanel1
		'
		Me.FlowLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.FlowLayoutPanel1.AutoScroll = True
		Me.FlowLayoutPanel1.AutoSize = True
		Me.FlowLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.FlowLayoutPanel1.Controls.Add(Me.Panel1客户ID)
		Me.FlowLayoutPanel1.Controls.Add(Me.Panel1客户编码)
		Me.FlowLayoutPanel1.Controls.Add(Me.Panel1客户名称)
		Me.FlowLayoutPanel1.Controls.Add(Me.Panel1联系人)
		Me.FlowLayoutPanel1.Controls.Add(Me.Panel1手机)
		Me.FlowLayoutPanel1.Controls.Add(Me.Panel1电话)
		Me.FlowLayoutPanel1.Controls.Add(Me.Panel1传真)
		Me.FlowLayoutPanel1.Controls.Add(Me.Panel1送货地址)
		Me.FlowLayoutPanel1.Controls.Add(Me.Panel1业务员)
		Me.FlowLayoutPanel1.Controls.Add(Me.Panel1合同编号)
		Me.FlowLayoutPanel1.Controls.Add(Me.Panel1结账方式)
		Me.FlowLayoutPanel1.Controls.Add(Me.Panel1送货车)
		Me.FlowLayoutPanel1.Controls.Add(Me.Panel1单号)
		Me.FlowLayoutPanel1.Controls.Add(Me.Panel1送货日期)
		Me.FlowLayoutPanel1.Controls.Add(Me.Panel1备注)
		Me.FlowLayoutPanel1.Controls.Add(Me.Panel1备注1)
		Me.FlowLayoutPanel1.Controls.Add(Me.Panel1备注2)
		Me.FlowLayoutPanel1.Controls.Add(Me.Panel1备注3)
		Me.FlowLayoutPanel1.Controls.Add(Me.Panel1备注4)
		Me.FlowLayoutPanel1.Controls.Add(Me.Panel1备注5)
		Me.FlowLayoutPanel1.Controls.Add(Me.Panel1备注6)
		Me.FlowLayoutPanel1.Location = New System.Drawing.Point(8, 13)
		Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
		Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
		Me.FlowLayoutPanel1.Size = New System.Drawing.Size(825, 204)
		Me.FlowLayoutPanel1.TabIndex = 44
		'
		'Panel1客户ID
		'
		Me.Panel1客户ID.Controls.Add(Me.TextBox1客户id)
		Me.Panel1客户ID.Controls.Add(Me.Label11)
		Me.Panel1客户ID.Location = New System.Drawing.Point(3, 0)
		Me.Panel1客户ID.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
		Me.Panel1客户ID.Name = "Panel1客户ID"
		Me.Panel1客户ID.Size = New System.Drawing.Size(200, 30)
		Me.Panel1客户ID.TabIndex = 43
		'
		'Label11
		'
		Me.Label11.AutoSize = True
		Me.Label11.Location = New System.Drawing.Point(1, 9)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(47, 12)
		Me.Label11.TabIndex = 20
		Me.Label11.Text = "客户ID:"
		'
		'Panel1客户编码
		'
		Me.Panel1客户编码.Controls.Add(Me.Label1)
		Me.Panel1客户编码.Controls.Add(Me.TextBox1客户编码)
		Me.Panel1客户编码.Controls.Add(Me.PictureBox1选择客户)
		Me.Panel1客户编码.Location = New System.Drawing.Point(209, 0)
		Me.Panel1客户编码.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
		Me.Panel1客户编码.Name = "Panel1客户编码"
		Me.Panel1客户编码.Size = New System.Drawing.Size(213, 30)
		Me.Panel1客户编码.TabIndex = 42
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(10, 9)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(59, 12)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "客户编码:"
		'
		'PictureBox1选择客户
		'
		Me.PictureBox1选择客户.Image = Global.图片.M_12快捷方式
		Me.PictureBox1选择客户.Location = New System.Drawing.Point(192, 7)
		Me.PictureBox1选择客户.Name = "PictureBox1选择客户"
		Me.PictureBox1选择客户.Size = New System.Drawing.Size(16, 16)
		Me.PictureBox1选择客户.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.PictureBox1选择客户.TabIndex = 1
		Me.PictureBox1选择客户.TabStop = False
		'
		'Panel1客户名称
		'
		Me.Panel1客户名称.Controls.Add(Me.TextBox1客户名称)
		Me.Panel1客户名称.Controls.Add(Me.Label2)
		Me.Panel1客户名称.Location = New System.Drawing.Point(428, 0)
		Me.Panel1客户名称.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
		Me.Panel1客户名称.Name = "Panel1客户名称"
		Me.Panel1客户名称.Size = New System.Drawing.Size(384, 30)
		Me.Panel1客户名称.TabIndex = 41
		'
		'TextBox1客户名称
		'
		Me.TextBox1客户名称.Location = New System.Drawing.Point(65, 5)
		Me.TextBox1客户名称.Name = "TextBox1客户名称"
		Me.TextBox1客户名称.Size = New System.Drawing.Size(307, 21)
		Me.TextBox1客户名称.TabIndex = 3
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Location = New System.Drawing.Point(5, 9)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(59, 12)
		Me.Label2.TabIndex = 2
		Me.Label2.Text = "客户名称:"
		'
		'Panel1联系人
		'
		Me.Panel1联系人.Controls.Add(Me.TextBox1联系人)
		Me.Panel1联系人.Controls.Add(Me.Label3)
		Me.Panel1联系人.Location = New System.Drawing.Point(3, 30)
		Me.Panel1联系人.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
		Me.Panel1联系人.Name = "Panel1联系人"
		Me.Panel1联系人.Size = New System.Drawing.Size(200, 30)
		Me.Panel1联系人.TabIndex = 40
		'
		'TextBox1联系人
		'
		Me.TextBox1联系人.Location = New System.Drawing.Point(53, 5)
		Me.TextBox1联系人.Name = "TextBox1联系人"
		Me.TextBox1联系人.Size = New System.Drawing.Size(144, 21)
		Me.TextBox1联系人.TabIndex = 5
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Location = New System.Drawing.Point(4, 9)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(47, 12)
		Me.Label3.TabIndex = 4
		Me.Label3.Text = "联系人:"
		'
		'Panel1手机
		'
		Me.Panel1手机.Controls.Add(Me.TextBox1手机)
		Me.Panel1手机.Controls.Add(Me.Label5)
		Me.Panel1手机.Location = New System.Drawing.Point(209, 30)
		Me.Panel1手机.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
		Me.Panel1手机.Name = "Panel1手机"
		Me.Panel1手机.Size = New System.Drawing.Size(200, 30)
		Me.Panel1手机.TabIndex = 39
		'
		'TextBox1手机
		'
		Me.TextBox1手机.Location = New System.Drawing.Point(43, 5)
		Me.TextBox1手机.Name = "TextBox1手机"
		Me.TextBox1手机.Size = New System.Drawing.Size(154, 21)
		Me.TextBox1手机.TabIndex = 9
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.Location = New System.Drawing.Point(2, 9)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(35, 12)
		Me.Label5.TabIndex = 8
		Me.Label5.Text = "手机:"
		'
		'Panel1电话
		'
		Me.Panel1电话.Controls.Add(Me.TextBox1电话)
		Me.Panel1电话.Controls.Add(Me.Label6)
		Me.Panel1电话.Location = New System.Drawing.Point(415, 30)
		Me.Panel1电话.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
		Me.Panel1电话.Name = "Panel1电话"
		Me.Panel1电话.Size = New System.Drawing.Size(200, 30)
		Me.Panel1电话.TabIndex = 38
		'
		'TextBox1电话
		'
		Me.TextBox1电话.Location = New System.Drawing.Point(41, 5)
		Me.TextBox1电话.Name = "TextBox1电话"
		Me.TextBox1电话.Size = New System.Drawing.Size(156, 21)
		Me.TextBox1电话.TabIndex = 11
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.Location = New System.Drawing.Point(5, 9)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(35, 12)
		Me.Label6.TabIndex = 10
		Me.Label6.Text = "电话:"
		'
		'Panel1传真
		'
		Me.Panel1传真.Controls.Add(Me.TextBox2传真)
		Me.Panel1传真.Controls.Add(Me.Label7)
		Me.Panel1传真.Location = New System.Drawing.Point(621, 30)
		Me.Panel1传真.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
		Me.Panel1传真.Name = "Panel1传真"
		Me.Panel1传真.Size = New System.Drawing.Size(200, 30)
		Me.Panel1传真.TabIndex = 37
		'
		'TextBox2传真
		'
		Me.TextBox2传真.Location = New System.Drawing.Point(42, 5)
		Me.TextBox2传真.Name = "TextBox2传真"
		Me.TextBox2传真.Size = New System.Drawing.Size(153, 21)
		Me.TextBox2传真.TabIndex = 13
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.Location = New System.Drawing.Point(1, 9)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(35, 12)
		Me.Label7.TabIndex = 12
		Me.Label7.Text = "传真:"
		'
		'Panel1送货地址
		'
		Me.Panel1送货地址.Controls.Add(Me.TextBox1送货地址)
		Me.Panel1送货地址.Controls.Add(Me.Label17)
		Me.Panel1送货地址.Location = New System.Drawing.Point(3, 60)
		Me.Panel1送货地址.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
		Me.Panel1送货地址.Name = "Panel1送货地址"
		Me.Panel1送货地址.Size = New System.Drawing.Size(819, 30)
		Me.Panel1送货地址.TabIndex = 36
		'
		'TextBox1送货地址
		'
		Me.TextBox1送货地址.Location = New System.Drawing.Point(67, 5)
		Me.TextBox1送货地址.Name = "TextBox1送货地址"
		Me.TextBox1送货地址.Size = New System.Drawing.Size(719, 21)
		Me.TextBox1送货地址.TabIndex = 28
		'
		'Label17
		'
		Me.Label17.AutoSize = True
		Me.Label17.Location = New System.Drawing.Point(6, 9)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(59, 12)
		Me.Label17.TabIndex = 27
		Me.Label17.Text = "送货地址:"
		'
		'Panel1业务员
		'
		Me.Panel1业务员.Controls.Add(Me.ComboBox1业务员)
		Me.Panel1业务员.Controls.Add(Me.Label1业务员)
		Me.Panel1业务员.Location = New System.Drawing.Point(3, 90)
		Me.Panel1业务员.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
		Me.Panel1业务员.Name = "Panel1业务员"
		Me.Panel1业务员.Size = New System.Drawing.Size(200, 30)
		Me.Panel1业务员.TabIndex = 35
		'
		'ComboBox1业务员
		'
		Me.ComboBox1业务员.DropDownHeight = 306
		Me.ComboBox1业务员.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox1业务员.FormattingEnabled = True
		Me.ComboBox1业务员.IntegralHeight = False
		Me.ComboBox1业务员.Location = New System.Drawing.Point(77, 5)
		Me.ComboBox1业务员.Name = "ComboBox1业务员"
		Me.ComboBox1业务员.Size = New System.Drawing.Size(122, 20)
		Me.ComboBox1业务员.TabIndex = 15
		'
		'Label1业务员
		'
		Me.Label1业务员.AutoSize = True
		Me.Label1业务员.Location = New System.Drawing.Point(28, 9)
		Me.Label1业务员.Name = "Label1业务员"
		Me.Label1业务员.Size = New System.Drawing.Size(47, 12)
		Me.Label1业务员.TabIndex = 14
		Me.Label1业务员.Text = "业务员:"
		'
		'Panel1合同编号
		'
		Me.Panel1合同编号.Controls.Add(Me.TextBox2合同编号)
		Me.Panel1合同编号.Controls.Add(Me.Label9)
		Me.Panel1合同编号.Location = New System.Drawing.Point(209, 90)
		Me.Panel1合同编号.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
		Me.Panel1合同编号.Name = "Panel1合同编号"
		Me.Panel1合同编号.Size = New System.Drawing.Size(200, 30)
		Me.Panel1合同编号.TabIndex = 34
		'
		'TextBox2合同编号
		'
		Me.TextBox2合同编号.Location = New System.Drawing.Point(76, 5)
		Me.TextBox2合同编号.Name = "TextBox2合同编号"
		Me.TextBox2合同编号.Size = New System.Drawing.Size(122, 21)
		Me.TextBox2合同编号.TabIndex = 17
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.Location = New System.Drawing.Point(16, 9)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(59, 12)
		Me.Label9.TabIndex = 16
		Me.Label9.Text = "合同编号:"
		'
		'Panel1结账方式
		'
		Me.Panel1结账方式.Controls.Add(Me.Button1结账方式管理)
		Me.Panel1结账方式.Controls.Add(Me.ComboBox1结账方式)
		Me.Panel1结账方式.Controls.Add(Me.Label4)
		Me.Panel1结账方式.Location = New System.Drawing.Point(415, 90)
		Me.Panel1结账方式.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
		Me.Panel1结账方式.Name = "Panel1结账方式"
		Me.Panel1结账方式.Size = New System.Drawing.Size(200, 28)
		Me.Panel1结账方式.TabIndex = 32
		'
		'Button1结账方式管理
		'
		Me.Button1结账方式管理.BackgroundImage = Global.图片.M_22设置
		Me.Button1结账方式管理.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.Button1结账方式管理.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.Button1结账方式管理.ForeColor = System.Drawing.SystemColors.ControlLightLight
		Me.Button1结账方式管理.Location = New System.Drawing.Point(177, 3)
		Me.Button1结账方式管理.Name = "Button1结账方式管理"
		Me.Button1结账方式管理.Size = New System.Drawing.Size(21, 23)
		Me.Button1结账方式管理.TabIndex = 46
		Me.Button1结账方式管理.Text = "..."
		Me.Button1结账方式管理.UseVisualStyleBackColor = True
		'
		'ComboBox1结账方式
		'
		Me.ComboBox1结账方式.DropDownHeight = 306
		Me.ComboBox1结账方式.FormattingEnabled = True
		Me.ComboBox1结账方式.IntegralHeight = False
		Me.ComboBox1结账方式.Location = New System.Drawing.Point(73, 5)
		Me.ComboBox1结账方式.Name = "ComboBox1结账方式"
		Me.ComboBox1结账方式.Size = New System.Drawing.Size(102, 20)
		Me.ComboBox1结账方式.TabIndex = 7
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Location = New System.Drawing.Point(8, 9)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(59, 12)
		Me.Label4.TabIndex = 6
		Me.Label4.Text = "结账方式:"
		'
		'Panel1送货车
		'
		Me.Panel1送货车.Controls.Add(Me.Button1送货车管理)
		Me.Panel1送货车.Controls.Add(Me.ComboBox1送货车)
		Me.Panel1送货车.Controls.Add(Me.Label1送货车)
		Me.Panel1送货车.Location = New System.Drawing.Point(621, 90)
		Me.Panel1送货车.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
		Me.Panel1送货车.Name = "Panel1送货车"
		Me.Panel1送货车.Size = New System.Drawing.Size(200, 28)
		Me.Panel1送货车.TabIndex = 30
		'
		'Button1送货车管理
		'
		Me.Button1送货车管理.BackgroundImage = Global.图片.M_22设置
		Me.Button1送货车管理.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.Button1送货车管理.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.Button1送货车管理.ForeColor = System.Drawing.SystemColors.ControlLightLight
		Me.Button1送货车管理.Location = New System.Drawing.Point(174, 3)
		Me.Button1送货车管理.Name = "Button1送货车管理"
		Me.Button1送货车管理.Size = New System.Drawing.Size(21, 23)
		Me.Button1送货车管理.TabIndex = 45
		Me.Button1送货车管理.Text = "..."
		Me.Button1送货车管理.UseVisualStyleBackColor = True
		'
		'ComboBox1送货车
		'
		Me.ComboBox1送货车.FormattingEnabled = True
		Me.ComboBox1送货车.Location = New System.Drawing.Point(72, 5)
		Me.ComboBox1送货车.Name = "ComboBox1送货车"
		Me.ComboBox1送货车.Size = New System.Drawing.Size(100, 20)
		Me.ComboBox1送货车.TabIndex = 22
		'
		'Label1送货车
		'
		Me.Label1送货车.AutoSize = True
		Me.Label1送货车.Location = New System.Drawing.Point(28, 9)
		Me.Label1送货车.Name = "Label1送货车"
		Me.Label1送货车.Size = New System.Drawing.Size(47, 12)
		Me.Label1送货车.TabIndex = 21
		Me.Label1送货车.Text = "送货车:"
		'
		'Panel1单号
		'
		Me.Panel1单号.Controls.Add(Me.TextBox1单号)
		Me.Panel1单号.Controls.Add(Me.Label14)
		Me.Panel1单号.Controls.Add(Me.TextBox1单号前缀)
		Me.Panel1单号.Location = New System.Drawing.Point(3, 120)
		Me.Panel1单号.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
		Me.Panel1单号.Name = "Panel1单号"
		Me.Panel1单号.Size = New System.Drawing.Size(200, 28)
		Me.Panel1单号.TabIndex = 31
		'
		'TextBox1单号
		'
		Me.TextBox1单号.Location = New System.Drawing.Point(87, 5)
		Me.TextBox1单号.Name = "TextBox1单号"
		Me.TextBox1单号.Size = New System.Drawing.Size(110, 21)
		Me.TextBox1单号.TabIndex = 26
		Me.TextBox1单号.Text = ""
		'
		'Label14
		'
		Me.Label14.AutoSize = True
		Me.Label14.Location = New System.Drawing.Point(3, 9)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(47, 12)
		Me.Label14.TabIndex = 25
		Me.Label14.Text = "单号头:"
		'
		'Panel1送货日期
		'
		Me.Panel1送货日期.Controls.Add(Me.DateTimePicker1送货日期)
		Me.Panel1送货日期.Controls.Add(Me.Label10)
		Me.Panel1送货日期.Location = New System.Drawing.Point(209, 120)
		Me.Panel1送货日期.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
		Me.Panel1送货日期.Name = "Panel1送货日期"
		Me.Panel1送货日期.Size = New System.Drawing.Size(200, 28)
		Me.Panel1送货日期.TabIndex = 33
		'
		'DateTimePicker1送货日期
		'
		Me.DateTimePicker1送货日期.CustomFormat = "yyyy-MM-dd"
		Me.DateTimePicker1送货日期.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
		Me.DateTimePicker1送货日期.Location = New System.Drawing.Point(76, 5)
		Me.DateTimePicker1送货日期.Name = "DateTimePicker1送货日期"
		Me.DateTimePicker1送货日期.Size = New System.Drawing.Size(122, 21)
		Me.DateTimePicker1送货日期.TabIndex = 19
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.Location = New System.Drawing.Point(16, 9)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(59, 12)
		Me.Label10.TabIndex = 18
		Me.Label10.Text = "送货日期:"
		'
		'Panel1备注
		'
		Me.Panel1备注.Controls.Add(Me.TextBox1备注)
		Me.Panel1备注.Controls.Add(Me.Label备注)
		Me.Panel1备注.Location = New System.Drawing.Point(415, 120)
		Me.Panel1备注.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
		Me.Panel1备注.Name = "Panel1备注"
		Me.Panel1备注.Size = New System.Drawing.Size(200, 28)
		Me.Panel1备注.TabIndex = 42
		'
		'TextBox1备注
		'
		Me.TextBox1备注.Location = New System.Drawing.Point(76, 3)
		Me.TextBox1备注.MaxLength = 200
		Me.TextBox1备注.Name = "TextBox1备注"
		Me.TextBox1备注.Size = New System.Drawing.Size(122, 21)
		Me.TextBox1备注.TabIndex = 24
		'
		'Label备注
		'
		Me.Label备注.Location = New System.Drawing.Point(6, 7)
		Me.Label备注.Name = "Label备注"
		Me.Label备注.Size = New System.Drawing.Size(70, 14)
		Me.Label备注.TabIndex = 23
		Me.Label备注.Text = "订单备注:"
		Me.Label备注.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Panel1备注1
		'
		Me.Panel1备注1.Controls.Add(Me.TextBox1备注1)
		Me.Panel1备注1.Controls.Add(Me.Label1备注1)
		Me.Panel1备注1.Location = New System.Drawing.Point(621, 120)
		Me.Panel1备注1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
		Me.Panel1备注1.Name = "Panel1备注1"
		Me.Panel1备注1.Size = New System.Drawing.Size(200, 28)
		Me.Panel1备注1.TabIndex = 43
		'
		'TextBox1备注1
		'
		Me.TextBox1备注1.Location = New System.Drawing.Point(75, 3)
		Me.TextBox1备注1.MaxLength = 200
		Me.TextBox1备注1.Name = "TextBox1备注1"
		Me.TextBox1备注1.Size = New System.Drawing.Size(122, 21)
		Me.TextBox1备注1.TabIndex = 31
		'
		'Label1备注1
		'
		Me.Label1备注1.Location = New System.Drawing.Point(7, 7)
		Me.Label1备注1.Name = "Label1备注1"
		Me.Label1备注1.Size = New System.Drawing.Size(68, 14)
		Me.Label1备注1.TabIndex = 30
		Me.Label1备注1.Text = "备注1:"
		Me.Label1备注1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Panel1备注2
		'
		Me.Panel1备注2.Controls.Add(Me.TextBox1备注2)
		Me.Panel1备注2.Controls.Add(Me.Label1备注2)
		Me.Panel1备注2.Location = New System.Drawing.Point(3, 148)
		Me.Panel1备注2.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
		Me.Panel1备注2.Name = "Panel1备注2"
		Me.Panel1备注2.Size = New System.Drawing.Size(200, 28)
		Me.Panel1备注2.TabIndex = 44
		'
		'TextBox1备注2
		'
		Me.TextBox1备注2.Location = New System.Drawing.Point(75, 3)
		Me.TextBox1备注2.MaxLength = 200
		Me.TextBox1备注2.Name = "TextBox1备注2"
		Me.TextBox1备注2.Size = New System.Drawing.Size(122, 21)
		Me.TextBox1备注2.TabIndex = 33
		'
		'Label1备注2
		'
		Me.Label1备注2.Location = New System.Drawing.Point(6, 7)
		Me.Label1备注2.Name = "Label1备注2"
		Me.Label1备注2.Size = New System.Drawing.Size(68, 12)
		Me.Label1备注2.TabIndex = 32
		Me.Label1备注2.Text = "备注2:"
		Me.Label1备注2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Panel1备注3
		'
		Me.Panel1备注3.Controls.Add(Me.TextBox1备注3)
		Me.Panel1备注3.Controls.Add(Me.Label1备注3)
		Me.Panel1备注3.Location = New System.Drawing.Point(209, 148)
		Me.Panel1备注3.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
		Me.Panel1备注3.Name = "Panel1备注3"
		Me.Panel1备注3.Size = New System.Drawing.Size(200, 28)
		Me.Panel1备注3.TabIndex = 45
		'
		'TextBox1备注3
		'
		Me.TextBox1备注3.Location = New System.Drawing.Point(75, 3)
		Me.TextBox1备注3.MaxLength = 200
		Me.TextBox1备注3.Name = "TextBox1备注3"
		Me.TextBox1备注3.Size = New System.Drawing.Size(122, 21)
		Me.TextBox1备注3.TabIndex = 35
		'
		'Label1备注3
		'
		Me.Label1备注3.Location = New System.Drawing.Point(5, 7)
		Me.Label1备注3.Name = "Label1备注3"
		Me.Label1备注3.Size = New System.Drawing.Size(68, 12)
		Me.Label1备注3.TabIndex = 34
		Me.Label1备注3.Text = "备注3:"
		Me.Label1备注3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Panel1备注4
		'
		Me.Panel1备注4.Controls.Add(Me.TextBox1备注4)
		Me.Panel1备注4.Controls.Add(Me.Label1备注4)
		Me.Panel1备注4.Location = New System.Drawing.Point(415, 148)
		Me.Panel1备注4.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
		Me.Panel1备注4.Name = "Panel1备注4"
		Me.Panel1备注4.Size = New System.Drawing.Size(200, 28)
		Me.Panel1备注4.TabIndex = 46
		'
		'TextBox1备注4
		'
		Me.TextBox1备注4.Location = New System.Drawing.Point(75, 3)
		Me.TextBox1备注4.MaxLength = 200
		Me.TextBox1备注4.Name = "TextBox1备注4"
		Me.TextBox1备注4.Size = New System.Drawing.Size(122, 21)
		Me.TextBox1备注4.TabIndex = 37
		'
		'Label1备注4
		'
		Me.Label1备注4.Location = New System.Drawing.Point(5, 7)
		Me.Label1备注4.Name = "Label1备注4"
		Me.Label1备注4.Size = New System.Drawing.Size(68, 12)
		Me.Label1备注4.TabIndex = 36
		Me.Label1备注4.Text = "备注4:"
		Me.Label1备注4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Panel1备注5
		'
		Me.Panel1备注5.Controls.Add(Me.TextBox1备注5)
		Me.Panel1备注5.Controls.Add(Me.Label1备注5)
		Me.Panel1备注5.Location = New System.Drawing.Point(621, 148)
		Me.Panel1备注5.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
		Me.Panel1备注5.Name = "Panel1备注5"
		Me.Panel1备注5.Size = New System.Drawing.Size(200, 28)
		Me.Panel1备注5.TabIndex = 47
		'
		'TextBox1备注5
		'
		Me.TextBox1备注5.Location = New System.Drawing.Point(75, 3)
		Me.TextBox1备注5.MaxLength = 200
		Me.TextBox1备注5.Name = "TextBox1备注5"
		Me.TextBox1备注5.Size = New System.Drawing.Size(122, 21)
		Me.TextBox1备注5.TabIndex = 39
		'
		'Label1备注5
		'
		Me.Label1备注5.Location = New System.Drawing.Point(4, 7)
		Me.Label1备注5.Name = "Label1备注5"
		Me.Label1备注5.Size = New System.Drawing.Size(68, 12)
		Me.Label1备注5.TabIndex = 38
		Me.Label1备注5.Text = "备注5:"
		Me.Label1备注5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Panel1备注6
		'
		Me.Panel1备注6.Controls.Add(Me.TextBox1备注6)
		Me.Panel1备注6.Controls.Add(Me.Label1备注6)
		Me.Panel1备注6.Location = New System.Drawing.Point(3, 176)
		Me.Panel1备注6.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
		Me.Panel1备注6.Name = "Panel1备注6"
		Me.Panel1备注6.Size = New System.Drawing.Size(200, 28)
		Me.Panel1备注6.TabIndex = 48
		'
		'TextBox1备注6
		'
		Me.TextBox1备注6.Location = New System.Drawing.Point(74, 3)
		Me.TextBox1备注6.MaxLength = 200
		Me.TextBox1备注6.Name = "TextBox1备注6"
		Me.TextBox1备注6.Size = New System.Drawing.Size(122, 21)
		Me.TextBox1备注6.TabIndex = 41
		'
		'Label1备注6
		'
		Me.Label1备注6.Location = New System.Drawing.Point(5, 7)
		Me.Label1备注6.Name = "Label1备注6"
		Me.Label1备注6.Size = New System.Drawing.Size(68, 12)
		Me.Label1备注6.TabIndex = 40
		Me.Label1备注6.Text = "备注6:"
		Me.Label1备注6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Button1邦定自定义标签
		'
		Me.Button1邦定自定义标签.BackgroundImage = Global.图片.M_背景12
		Me.Button1邦定自定义标签.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.Button1邦定自定义标签.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.Button1邦定自定义标签.ForeColor = System.Drawing.Color.White
		Me.Button1邦定自定义标签.Image = Global.图片.S_13排序
		Me.Button1邦定自定义标签.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Button1邦定自定义标签.Location = New System.Drawing.Point(69, -6)
		Me.Button1邦定自定义标签.Name = "Button1邦定自定义标签"
		Me.Button1邦定自定义标签.Size = New System.Drawing.Size(157, 23)
		Me.Button1邦定自定义标签.TabIndex = 30
		Me.Button1邦定自定义标签.Text = "自定义xls字段标签"
		Me.Button1邦定自定义标签.UseVisualStyleBackColor = True
		'
		'GroupBox1表尾
		'
		Me.GroupBox1表尾.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.GroupBox1表尾.Controls.Add(Me.Label8)
		Me.GroupBox1表尾.Controls.Add(Me.ComboBox1计算公式)
		Me.GroupBox1表尾.Controls.Add(Me.Panel1优惠)
		Me.GroupBox1表尾.Controls.Add(Me.Panel1运费)
		Me.GroupBox1表尾.Controls.Add(Me.Button1版面控件设置)
		Me.GroupBox1表尾.Controls.Add(Me.Button1重选模板)
		Me.GroupBox1表尾.Controls.Add(Me.TextBox1打印模板)
		Me.GroupBox1表尾.Controls.Add(Me.Label23)
		Me.GroupBox1表尾.Controls.Add(Me.Button1关闭程序)
		Me.GroupBox1表尾.Controls.Add(Me.Button1确定打印)
		Me.GroupBox1表尾.Location = New System.Drawing.Point(12, 469)
		Me.GroupBox1表尾.Name = "GroupBox1表尾"
		Me.GroupBox1表尾.Size = New System.Drawing.Size(896, 78)
		Me.GroupBox1表尾.TabIndex = 2
		Me.GroupBox1表尾.TabStop = False
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.Location = New System.Drawing.Point(3, 49)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(77, 12)
		Me.Label8.TabIndex = 41
		Me.Label8.Text = "优惠取整后："
		'
		'ComboBox1计算公式
		'
		Me.ComboBox1计算公式.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox1计算公式.FormattingEnabled = True
		Me.ComboBox1计算公式.Items.AddRange(New Object() {"表格金额/百元≥一个千位数", "表格金额/百元≥两个千位数", "表格金额/百元≥三个千位数", "表格金额/百元≥一个万位、三个千位数以上"})
		Me.ComboBox1计算公式.Location = New System.Drawing.Point(82, 46)
		Me.ComboBox1计算公式.Name = "ComboBox1计算公式"
		Me.ComboBox1计算公式.Size = New System.Drawing.Size(121, 20)
		Me.ComboBox1计算公式.TabIndex = 40
		'
		'Panel1优惠
		'
		Me.Panel1优惠.Controls.Add(Me.TextBox1优惠)
		Me.Panel1优惠.Controls.Add(Me.Label24)
		Me.Panel1优惠.Controls.Add(Me.Label26优惠总额)
		Me.Panel1优惠.Controls.Add(Me.TextBox1优惠后总额)
		Me.Panel1优惠.Controls.Add(Me.PictureBox1优惠问号)
		Me.Panel1优惠.Location = New System.Drawing.Point(496, 13)
		Me.Panel1优惠.Name = "Panel1优惠"
		Me.Panel1优惠.Size = New System.Drawing.Size(295, 30)
		Me.Panel1优惠.TabIndex = 39
		'
		'TextBox1优惠
		'
		Me.TextBox1优惠.Location = New System.Drawing.Point(43, 3)
		Me.TextBox1优惠.Name = "TextBox1优惠"
		Me.TextBox1优惠.Size = New System.Drawing.Size(74, 21)
		Me.TextBox1优惠.TabIndex = 21
		Me.TextBox1优惠.Text = "0"
		'
		'Label24
		'
		Me.Label24.AutoSize = True
		Me.Label24.Location = New System.Drawing.Point(-2, 7)
		Me.Label24.Name = "Label24"
		Me.Label24.Size = New System.Drawing.Size(47, 12)
		Me.Label24.TabIndex = 20
		Me.Label24.Text = "优惠额:"
		'
		'Label26优惠总额
		'
		Me.Label26优惠总额.AutoSize = True
		Me.Label26优惠总额.Location = New System.Drawing.Point(132, 6)
		Me.Label26优惠总额.Name = "Label26优惠总额"
		Me.Label26优惠总额.Size = New System.Drawing.Size(83, 12)
		Me.Label26优惠总额.TabIndex = 23
		Me.Label26优惠总额.Text = "优惠后总金额:"
		'
		'TextBox1优惠后总额
		'
		Me.TextBox1优惠后总额.Location = New System.Drawing.Point(215, 3)
		Me.TextBox1优惠后总额.Name = "TextBox1优惠后总额"
		Me.TextBox1优惠后总额.Size = New System.Drawing.Size(71, 21)
		Me.TextBox1优惠后总额.TabIndex = 24
		Me.TextBox1优惠后总额.Text = "0"
		'
		'PictureBox1优惠问号
		'
		Me.PictureBox1优惠问号.Image = Global.图片.S_15问号
		Me.PictureBox1优惠问号.Location = New System.Drawing.Point(118, 7)
		Me.PictureBox1优惠问号.Name = "PictureBox1优惠问号"
		Me.PictureBox1优惠问号.Size = New System.Drawing.Size(12, 12)
		Me.PictureBox1优惠问号.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.PictureBox1优惠问号.TabIndex = 31
		Me.PictureBox1优惠问号.TabStop = False
		'
		'Panel1运费
		'
		Me.Panel1运费.Controls.Add(Me.TextBox1运费)
		Me.Panel1运费.Controls.Add(Me.Label24运费)
		Me.Panel1运费.Location = New System.Drawing.Point(390, 11)
		Me.Panel1运费.Name = "Panel1运费"
		Me.Panel1运费.Size = New System.Drawing.Size(102, 30)
		Me.Panel1运费.TabIndex = 38
		'
		'TextBox1运费
		'
		Me.TextBox1运费.Location = New System.Drawing.Point(55, 6)
		Me.TextBox1运费.Name = "TextBox1运费"
		Me.TextBox1运费.Size = New System.Drawing.Size(45, 21)
		Me.TextBox1运费.TabIndex = 19
		Me.TextBox1运费.Text = "0"
		'
		'Label24运费
		'
		Me.Label24运费.AutoSize = True
		Me.Label24运费.Location = New System.Drawing.Point(8, 10)
		Me.Label24运费.Name = "Label24运费"
		Me.Label24运费.Size = New System.Drawing.Size(47, 12)
		Me.Label24运费.TabIndex = 18
		Me.Label24运费.Text = "  运费:"
		'
		'Button1版面控件设置
		'
		Me.Button1版面控件设置.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Button1版面控件设置.BackgroundImage = Global.图片.M_背景28
		Me.Button1版面控件设置.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.Button1版面控件设置.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.Button1版面控件设置.ForeColor = System.Drawing.SystemColors.ControlLightLight
		Me.Button1版面控件设置.Location = New System.Drawing.Point(793, 14)
		Me.Button1版面控件设置.Name = "Button1版面控件设置"
		Me.Button1版面控件设置.Size = New System.Drawing.Size(103, 23)
		Me.Button1版面控件设置.TabIndex = 37
		Me.Button1版面控件设置.Text = "版面控件设置"
		Me.Button1版面控件设置.UseVisualStyleBackColor = True
		'
		'Button1重选模板
		'
		Me.Button1重选模板.BackgroundImage = Global.图片.M_背景28
		Me.Button1重选模板.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.Button1重选模板.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.Button1重选模板.ForeColor = System.Drawing.Color.White
		Me.Button1重选模板.Location = New System.Drawing.Point(273, 11)
		Me.Button1重选模板.Name = "Button1重选模板"
		Me.Button1重选模板.Size = New System.Drawing.Size(111, 23)
		Me.Button1重选模板.TabIndex = 17
		Me.Button1重选模板.Text = "点这里换其它模板"
		Me.Button1重选模板.UseVisualStyleBackColor = True
		'
		'TextBox1打印模板
		'
		Me.TextBox1打印模板.Enabled = False
		Me.TextBox1打印模板.Location = New System.Drawing.Point(57, 13)
		Me.TextBox1打印模板.Name = "TextBox1打印模板"
		Me.TextBox1打印模板.Size = New System.Drawing.Size(215, 21)
		Me.TextBox1打印模板.TabIndex = 16
		'
		'Label23
		'
		Me.Label23.AutoSize = True
		Me.Label23.Location = New System.Drawing.Point(5, 17)
		Me.Label23.Name = "Label23"
		Me.Label23.Size = New System.Drawing.Size(53, 12)
		Me.Label23.TabIndex = 15
		Me.Label23.Text = "当前模板:"
		'
		'Button1关闭程序
		'
		Me.Button1关闭程序.BackgroundImage = Global.图片.F11_S5_按钮3
		Me.Button1关闭程序.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.Button1关闭程序.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.Button1关闭程序.ForeColor = System.Drawing.Color.White
		Me.Button1关闭程序.Image = Global.图片.M_删除
		Me.Button1关闭程序.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Button1关闭程序.Location = New System.Drawing.Point(459, 43)
		Me.Button1关闭程序.Name = "Button1关闭程序"
		Me.Button1关闭程序.Size = New System.Drawing.Size(129, 33)
		Me.Button1关闭程序.TabIndex = 10
		Me.Button1关闭程序.Text = "关闭程序"
		Me.Button1关闭程序.UseVisualStyleBackColor = True
		'
		'Button1确定打印
		'
		Me.Button1确定打印.BackgroundImage = Global.图片.M_22设置
		Me.Button1确定打印.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.Button1确定打印.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.Button1确定打印.ForeColor = System.Drawing.Color.White
		Me.Button1确定打印.Image = Global.图片.M_打印
		Me.Button1确定打印.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Button1确定打印.Location = New System.Drawing.Point(309, 43)
		Me.Button1确定打印.Name = "Button1确定打印"
		Me.Button1确定打印.Size = New System.Drawing.Size(148, 33)
		Me.Button1确定打印.TabIndex = 9
		Me.Button1确定打印.Text = "保存并打印单据"
		Me.Button1确定打印.UseVisualStyleBackColor = True
		'
		'ComboBox1打印方式
		'
		Me.ComboBox1打印方式.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.ComboBox1打印方式.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox1打印方式.FormattingEnabled = True
		Me.ComboBox1打印方式.Items.AddRange(New Object() {"xls模板", "html模板"})
		Me.ComboBox1打印方式.Location = New System.Drawing.Point(77, 69)
		Me.ComboBox1打印方式.Name = "ComboBox1打印方式"
		Me.ComboBox1打印方式.Size = New System.Drawing.Size(84, 20)
		Me.ComboBox1打印方式.TabIndex = 36
		'
		'Panel2xls设置
		'
		Me.Panel2xls设置.Controls.Add(Me.TextBox1Excel模板产品名称宽度)
		Me.Panel2xls设置.Controls.Add(Me.Label25)
		Me.Panel2xls设置.Controls.Add(Me.ListBox1使用过标签集)
		Me.Panel2xls设置.Controls.Add(Me.Button1邦定自定义标签)
		Me.Panel2xls设置.Controls.Add(Me.TextBox1上移)
		Me.Panel2xls设置.Controls.Add(Me.Label26)
		Me.Panel2xls设置.Controls.Add(Me.TextBox1左移)
		Me.Panel2xls设置.Controls.Add(Me.TextBox2excel模板存放路径)
		Me.Panel2xls设置.Location = New System.Drawing.Point(103, 9)
		Me.Panel2xls设置.Name = "Panel2xls设置"
		Me.Panel2xls设置.Size = New System.Drawing.Size(226, 27)
		Me.Panel2xls设置.TabIndex = 34
		'
		'TextBox1Excel模板产品名称宽度
		'
		Me.TextBox1Excel模板产品名称宽度.Location = New System.Drawing.Point(143, 5)
		Me.TextBox1Excel模板产品名称宽度.Name = "TextBox1Excel模板产品名称宽度"
		Me.TextBox1Excel模板产品名称宽度.Size = New System.Drawing.Size(44, 21)
		Me.TextBox1Excel模板产品名称宽度.TabIndex = 33
		Me.TextBox1Excel模板产品名称宽度.Text = "0.00"
		'
		'Label25
		'
		Me.Label25.AutoSize = True
		Me.Label25.Location = New System.Drawing.Point(4, 6)
		Me.Label25.Name = "Label25"
		Me.Label25.Size = New System.Drawing.Size(203, 12)
		Me.Label25.TabIndex = 32
		Me.Label25.Text = "excel模板产品名称””节点"
		'
		'ListBox1使用过标签集
		'
		Me.ListBox1使用过标签集.FormattingEnabled = True
		Me.ListBox1使用过标签集.ItemHeight = 12
		Me.ListBox1使用过标签集.Location = New System.Drawing.Point(103, -21)
		Me.ListBox1使用过标签集.Name = "ListBox1使用过标签集"
		Me.ListBox1使用过标签集.Size = New System.Drawing.Size(120, 88)
		Me.ListBox1使用过标签集.TabIndex = 2
		Me.ListBox1使用过标签集.Visible = False
		'
		'TextBox1上移
		'
		Me.TextBox1上移.Location = New System.Drawing.Point(317, -1)
		Me.TextBox1上移.Name = "TextBox1上移"
		Me.TextBox1上移.Size = New System.Drawing.Size(32, 21)
		Me.TextBox1上移.TabIndex = 27
		Me.TextBox1上移.Text = "0.00"
		'
		'Label26
		'
		Me.Label26.AutoSize = True
		Me.Label26.Location = New System.Drawing.Point(175, 3)
		Me.Label26.Name = "Label26"
		Me.Label26.Size = New System.Drawing.Size(191, 12)
		Me.Label26.TabIndex = 25
		Me.Label26.Text = "excel模板中产品内容节点"
		'
		'TextBox1左移
		'
		Me.TextBox1左移.Location = New System.Drawing.Point(232, -2)
		Me.TextBox1左移.Name = "TextBox1左移"
		Me.TextBox1左移.Size = New System.Drawing.Size(34, 21)
		Me.TextBox1左移.TabIndex = 26
		Me.TextBox1左移.Text = "0.00"
		'
		'TextBox2excel模板存放路径
		'
		Me.TextBox2excel模板存放路径.Location = New System.Drawing.Point(0, 0)
		Me.TextBox2excel模板存放路径.Name = "TextBox2excel模板存放路径"
		Me.TextBox2excel模板存放路径.Size = New System.Drawing.Size(100, 21)
		Me.TextBox2excel模板存放路径.TabIndex = 35
		'
		'Panel2纸张尺寸
		'
		Me.Panel2纸张尺寸.Controls.Add(Me.TextBox1打印尺寸高)
		Me.Panel2纸张尺寸.Controls.Add(Me.TextBox1打印尺寸宽)
		Me.Panel2纸张尺寸.Controls.Add(Me.Label22)
		Me.Panel2纸张尺寸.Controls.Add(Me.Panel2xls设置)
		Me.Panel2纸张尺寸.Location = New System.Drawing.Point(431, 32)
		Me.Panel2纸张尺寸.Name = "Panel2纸张尺寸"
		Me.Panel2纸张尺寸.Size = New System.Drawing.Size(305, 29)
		Me.Panel2纸张尺寸.TabIndex = 9
		'
		'TextBox1打印尺寸高
		'
		Me.TextBox1打印尺寸高.Location = New System.Drawing.Point(151, 6)
		Me.TextBox1打印尺寸高.Name = "TextBox1打印尺寸高"
		Me.TextBox1打印尺寸高.Size = New System.Drawing.Size(38, 21)
		Me.TextBox1打印尺寸高.TabIndex = 13
		Me.TextBox1打印尺寸高.Text = "1.00"
		Me.TextBox1打印尺寸高.Visible = False
		'
		'TextBox1打印尺寸宽
		'
		Me.TextBox1打印尺寸宽.Location = New System.Drawing.Point(75, 6)
		Me.TextBox1打印尺寸宽.Name = "TextBox1打印尺寸宽"
		Me.TextBox1打印尺寸宽.Size = New System.Drawing.Size(38, 21)
		Me.TextBox1打印尺寸宽.TabIndex = 12
		Me.TextBox1打印尺寸宽.Text = "0.00"
		'
		'Label22
		'
		Me.Label22.AutoSize = True
		Me.Label22.Location = New System.Drawing.Point(2, 9)
		Me.Label22.Name = "Label22"
		Me.Label22.Size = New System.Drawing.Size(221, 12)
		Me.Label22.TabIndex = 11
		Me.Label22.Text = "打印尺寸(高则放长，宽则放大)"
		'
		'ComboBox1纸张大小选择
		'
		Me.ComboBox1纸张大小选择.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox1纸张大小选择.FormattingEnabled = True
		Me.ComboBox1纸张大小选择.Items.AddRange(New Object() {"A4", "A3"})
		Me.ComboBox1纸张大小选择.Location = New System.Drawing.Point(699, 41)
		Me.ComboBox1纸张大小选择.Name = "ComboBox1纸张大小选择"
		Me.ComboBox1纸张大小选择.Size = New System.Drawing.Size(76, 20)
		Me.ComboBox1纸张大小选择.TabIndex = 14
		'
		'Button1打印预览
		'
		Me.Button1打印预览.BackgroundImage = Global.图片.M_背景28
		Me.Button1打印预览.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.Button1打印预览.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.Button1打印预览.ForeColor = System.Drawing.Color.White
		Me.Button1打印预览.Image = Global.图片.M_版面设置
		Me.Button1打印预览.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Button1打印预览.Location = New System.Drawing.Point(691, 67)
		Me.Button1打印预览.Name = "Button1打印预览"
		Me.Button1打印预览.Size = New System.Drawing.Size(90, 23)
		Me.Button1打印预览.TabIndex = 8
		Me.Button1打印预览.Text = "打印预览"
		Me.Button1打印预览.UseVisualStyleBackColor = True
		Me.Button1打印预览.Visible = False
		'
		'Button1保存订单
		'
		Me.Button1保存订单.BackgroundImage = Global.图片.M_背景27
		Me.Button1保存订单.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.Button1保存订单.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.Button1保存订单.ForeColor = System.Drawing.Color.White
		Me.Button1保存订单.Image = Global.图片.till
		Me.Button1保存订单.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Button1保存订单.Location = New System.Drawing.Point(696, 0)
		Me.Button1保存订单.Name = "Button1保存订单"
		Me.Button1保存订单.Size = New System.Drawing.Size(119, 30)
		Me.Button1保存订单.TabIndex = 4
		Me.Button1保存订单.Text = "保存订单"
		Me.Button1保存订单.UseVisualStyleBackColor = True
		'
		'ComboBox1订单状态
		'
		Me.ComboBox1订单状态.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox1订单状态.FormattingEnabled = True
		Me.ComboBox1订单状态.Items.AddRange(New Object() {"开单", "发货", "付款"})
		Me.ComboBox1订单状态.Location = New System.Drawing.Point(40, 3)
		Me.ComboBox1订单状态.Name = "ComboBox1订单状态"
		Me.ComboBox1订单状态.Size = New System.Drawing.Size(71, 20)
		Me.ComboBox1订单状态.TabIndex = 11
		'
		'TextBox1制表人
		'
		Me.TextBox1制表人.Location = New System.Drawing.Point(50, 5)
		Me.TextBox1制表人.Name = "TextBox1制表人"
		Me.TextBox1制表人.Size = New System.Drawing.Size(79, 21)
		Me.TextBox1制表人.TabIndex = 3
		Me.TextBox1制表人.Text = "系统管理员"
		'
		'Label16
		'
		Me.Label16.AutoSize = True
		Me.Label16.Location = New System.Drawing.Point(4, 9)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(47, 12)
		Me.Label16.TabIndex = 2
		Me.Label16.Text = "制表人:"
		'
		'TextBox1制表日期
		'
		Me.TextBox1制表日期.Location = New System.Drawing.Point(63, 5)
		Me.TextBox1制表日期.Name = "TextBox1制表日期"
		Me.TextBox1制表日期.Size = New System.Drawing.Size(86, 21)
		Me.TextBox1制表日期.TabIndex = 1
		'
		'Label15
		'
		Me.Label15.AutoSize = True
		Me.Label15.Location = New System.Drawing.Point(4, 9)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(59, 12)
		Me.Label15.TabIndex = 0
		Me.Label15.Text = "制表日期:"
		'
		'Label21
		'
		Me.Label21.AutoSize = True
		Me.Label21.Location = New System.Drawing.Point(4, 7)
		Me.Label21.Name = "Label21"
		Me.Label21.Size = New System.Drawing.Size(35, 12)
		Me.Label21.TabIndex = 10
		Me.Label21.Text = "状态:"
		'
		'Panel1父
		'
		Me.Panel1父.BackColor = System.Drawing.Color.Transparent
		Me.Panel1父.Controls.Add(Me.Panel1提示11)
		Me.Panel1父.Controls.Add(Me.Panel2自定义字段)
		Me.Panel1父.Controls.Add(Me.Label23提示)
		Me.Panel1父.Controls.Add(Me.PictureBox1打印)
		Me.Panel1父.Controls.Add(Me.Panel1打印模板)
		Me.Panel1父.Controls.Add(Me.Panel2统计)
		Me.Panel1父.Controls.Add(Me.GroupBox1表尾)
		Me.Panel1父.Controls.Add(Me.DataGridView1产品列表)
		Me.Panel1父.Controls.Add(Me.GroupBox1客户资料)
		Me.Panel1父.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Panel1父.Location = New System.Drawing.Point(0, 0)
		Me.Panel1父.Name = "Panel1父"
		Me.Panel1父.Size = New System.Drawing.Size(920, 550)
		Me.Panel1父.TabIndex = 0
		'
		'Panel1提示11
		'
		Me.Panel1提示11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Panel1提示11.Controls.Add(Me.LinkLabel1重命名列名称)
		Me.Panel1提示11.Controls.Add(Me.Label11提示)
		Me.Panel1提示11.Controls.Add(Me.Label1提示2)
		Me.Panel1提示11.Location = New System.Drawing.Point(190, 241)
		Me.Panel1提示11.Name = "Panel1提示11"
		Me.Panel1提示11.Size = New System.Drawing.Size(718, 19)
		Me.Panel1提示11.TabIndex = 37
		'
		'LinkLabel1重命名列名称
		'
		Me.LinkLabel1重命名列名称.AutoSize = True
		Me.LinkLabel1重命名列名称.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.LinkLabel1重命名列名称.Location = New System.Drawing.Point(632, 3)
		Me.LinkLabel1重命名列名称.Name = "LinkLabel1重命名列名称"
		Me.LinkLabel1重命名列名称.Size = New System.Drawing.Size(83, 12)
		Me.LinkLabel1重命名列名称.TabIndex = 15
		Me.LinkLabel1重命名列名称.TabStop = True
		Me.LinkLabel1重命名列名称.Text = "重命名列名称"
		'
		'Label11提示
		'
		Me.Label11提示.AutoSize = True
		Me.Label11提示.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label11提示.ForeColor = System.Drawing.Color.Red
		Me.Label11提示.Location = New System.Drawing.Point(92, 3)
		Me.Label11提示.Name = "Label11提示"
		Me.Label11提示.Size = New System.Drawing.Size(292, 12)
		Me.Label11提示.TabIndex = 13
		Me.Label11提示.Text = "1、 可以自定义打印列，复制一份模板在任意位置。"
		'
		'Label1提示2
		'
		Me.Label1提示2.AutoSize = True
		Me.Label1提示2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Label1提示2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label1提示2.Location = New System.Drawing.Point(385, 3)
		Me.Label1提示2.Name = "Label1提示2"
		Me.Label1提示2.Size = New System.Drawing.Size(246, 12)
		Me.Label1提示2.TabIndex = 14
		Me.Label1提示2.Text = "2、列可排序，列名称可修改（排序在弹出页面）"
		'
		'Panel2自定义字段
		'
		Me.Panel2自定义字段.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Panel2自定义字段.Controls.Add(Me.GroupBox1自定义字段)
		Me.Panel2自定义字段.Location = New System.Drawing.Point(12, 328)
		Me.Panel2自定义字段.Name = "Panel2自定义字段"
		Me.Panel2自定义字段.Size = New System.Drawing.Size(896, 109)
		Me.Panel2自定义字段.TabIndex = 12
		'
		'GroupBox1自定义字段
		'
		Me.GroupBox1自定义字段.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.GroupBox1自定义字段.Controls.Add(Me.WebBrowser1打印)
		Me.GroupBox1自定义字段.Controls.Add(Me.RichTextBox1自定义标签)
		Me.GroupBox1自定义字段.Controls.Add(Me.ComboBox1打印方式)
		Me.GroupBox1自定义字段.Controls.Add(Me.RichTextBox1xls标签)
		Me.GroupBox1自定义字段.Controls.Add(Me.Panel2客户信息)
		Me.GroupBox1自定义字段.Controls.Add(Me.PictureBox1商标)
		Me.GroupBox1自定义字段.Controls.Add(Me.RichTextBox1自定义字段)
		Me.GroupBox1自定义字段.Controls.Add(Me.Panel2纸张尺寸)
		Me.GroupBox1自定义字段.Controls.Add(Me.ComboBox1纸张大小选择)
		Me.GroupBox1自定义字段.Controls.Add(Me.Button1打印预览)
		Me.GroupBox1自定义字段.Location = New System.Drawing.Point(5, 1)
		Me.GroupBox1自定义字段.Name = "GroupBox1自定义字段"
		Me.GroupBox1自定义字段.Size = New System.Drawing.Size(885, 105)
		Me.GroupBox1自定义字段.TabIndex = 11
		Me.GroupBox1自定义字段.TabStop = False
		Me.GroupBox1自定义字段.Text = "自定义字段"
		'
		'WebBrowser1打印
		'
		Me.WebBrowser1打印.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.WebBrowser1打印.Location = New System.Drawing.Point(193, 25)
		Me.WebBrowser1打印.MinimumSize = New System.Drawing.Size(20, 20)
		Me.WebBrowser1打印.Name = "WebBrowser1打印"
		Me.WebBrowser1打印.ScriptErrorsSuppressed = True
		Me.WebBrowser1打印.ScrollBarsEnabled = False
		Me.WebBrowser1打印.Size = New System.Drawing.Size(167, 36)
		Me.WebBrowser1打印.TabIndex = 7
		Me.WebBrowser1打印.Visible = False
		'
		'RichTextBox1自定义标签
		'
		Me.RichTextBox1自定义标签.Location = New System.Drawing.Point(74, 20)
		Me.RichTextBox1自定义标签.Name = "RichTextBox1自定义标签"
		Me.RichTextBox1自定义标签.Size = New System.Drawing.Size(100, 24)
		Me.RichTextBox1自定义标签.TabIndex = 10
		Me.RichTextBox1自定义标签.Text = ""
		Me.RichTextBox1自定义标签.Visible = False
		'
		'RichTextBox1xls标签
		'
		Me.RichTextBox1xls标签.Location = New System.Drawing.Point(475, 20)
		Me.RichTextBox1xls标签.Name = "RichTextBox1xls标签"
		Me.RichTextBox1xls标签.Size = New System.Drawing.Size(100, 96)
		Me.RichTextBox1xls标签.TabIndex = 1
		Me.RichTextBox1xls标签.Text = ""
		Me.RichTextBox1xls标签.Visible = False
		'
		'Panel2客户信息
		'
		Me.Panel2客户信息.Controls.Add(Me.Label21纸张宽度)
		Me.Panel2客户信息.Controls.Add(Me.TextBox1客户自定义6)
		Me.Panel2客户信息.Controls.Add(Me.TextBox1客户自定义5)
		Me.Panel2客户信息.Controls.Add(Me.TextBox1客户自定义4)
		Me.Panel2客户信息.Controls.Add(Me.TextBox1客户自定义3)
		Me.Panel2客户信息.Controls.Add(Me.TextBox1客户自定义2)
		Me.Panel2客户信息.Controls.Add(Me.TextBox1客户自定义1)
		Me.Panel2客户信息.Controls.Add(Me.TextBox1客户注册资金)
		Me.Panel2客户信息.Controls.Add(Me.TextBox1客户银行开户名称)
		Me.Panel2客户信息.Controls.Add(Me.TextBox1客户银行帐号)
		Me.Panel2客户信息.Controls.Add(Me.TextBox1客户开户银行)
		Me.Panel2客户信息.Controls.Add(Me.TextBox1客户法人代表)
		Me.Panel2客户信息.Controls.Add(Me.TextBox1客户网站)
		Me.Panel2客户信息.Controls.Add(Me.TextBox1客户邮箱)
		Me.Panel2客户信息.Controls.Add(Me.TextBox1客户QQ)
		Me.Panel2客户信息.Location = New System.Drawing.Point(173, 54)
		Me.Panel2客户信息.Name = "Panel2客户信息"
		Me.Panel2客户信息.Size = New System.Drawing.Size(420, 38)
		Me.Panel2客户信息.TabIndex = 6
		Me.Panel2客户信息.Visible = False
		'
		'Label21纸张宽度
		'
		Me.Label21纸张宽度.AutoSize = True
		Me.Label21纸张宽度.Location = New System.Drawing.Point(338, 84)
		Me.Label21纸张宽度.Name = "Label21纸张宽度"
		Me.Label21纸张宽度.Size = New System.Drawing.Size(0, 12)
		Me.Label21纸张宽度.TabIndex = 7
		'
		'TextBox1客户自定义6
		'
		Me.TextBox1客户自定义6.Location = New System.Drawing.Point(372, 3)
		Me.TextBox1客户自定义6.Name = "TextBox1客户自定义6"
		Me.TextBox1客户自定义6.Size = New System.Drawing.Size(13, 21)
		Me.TextBox1客户自定义6.TabIndex = 8
		'
		'TextBox1客户自定义5
		'
		Me.TextBox1客户自定义5.Location = New System.Drawing.Point(353, 3)
		Me.TextBox1客户自定义5.Name = "TextBox1客户自定义5"
		Me.TextBox1客户自定义5.Size = New System.Drawing.Size(13, 21)
		Me.TextBox1客户自定义5.TabIndex = 8
		'
		'TextBox1客户自定义4
		'
		Me.TextBox1客户自定义4.Location = New System.Drawing.Point(306, 3)
		Me.TextBox1客户自定义4.Name = "TextBox1客户自定义4"
		Me.TextBox1客户自定义4.Size = New System.Drawing.Size(13, 21)
		Me.TextBox1客户自定义4.TabIndex = 8
		'
		'TextBox1客户自定义3
		'
		Me.TextBox1客户自定义3.Location = New System.Drawing.Point(287, 3)
		Me.TextBox1客户自定义3.Name = "TextBox1客户自定义3"
		Me.TextBox1客户自定义3.Size = New System.Drawing.Size(13, 21)
		Me.TextBox1客户自定义3.TabIndex = 8
		'
		'TextBox1客户自定义2
		'
		Me.TextBox1客户自定义2.Location = New System.Drawing.Point(268, 3)
		Me.TextBox1客户自定义2.Name = "TextBox1客户自定义2"
		Me.TextBox1客户自定义2.Size = New System.Drawing.Size(13, 21)
		Me.TextBox1客户自定义2.TabIndex = 8
		'
		'TextBox1客户自定义1
		'
		Me.TextBox1客户自定义1.Location = New System.Drawing.Point(249, 3)
		Me.TextBox1客户自定义1.Name = "TextBox1客户自定义1"
		Me.TextBox1客户自定义1.Size = New System.Drawing.Size(13, 21)
		Me.TextBox1客户自定义1.TabIndex = 8
		'
		'TextBox1客户注册资金
		'
		Me.TextBox1客户注册资金.Location = New System.Drawing.Point(193, 3)
		Me.TextBox1客户注册资金.Name = "TextBox1客户注册资金"
		Me.TextBox1客户注册资金.Size = New System.Drawing.Size(13, 21)
		Me.TextBox1客户注册资金.TabIndex = 7
		'
		'TextBox1客户银行开户名称
		'
		Me.TextBox1客户银行开户名称.Location = New System.Drawing.Point(180, 3)
		Me.TextBox1客户银行开户名称.Name = "TextBox1客户银行开户名称"
		Me.TextBox1客户银行开户名称.Size = New System.Drawing.Size(13, 21)
		Me.TextBox1客户银行开户名称.TabIndex = 6
		'
		'TextBox1客户银行帐号
		'
		Me.TextBox1客户银行帐号.Location = New System.Drawing.Point(161, 3)
		Me.TextBox1客户银行帐号.Name = "TextBox1客户银行帐号"
		Me.TextBox1客户银行帐号.Size = New System.Drawing.Size(13, 21)
		Me.TextBox1客户银行帐号.TabIndex = 5
		'
		'TextBox1客户开户银行
		'
		Me.TextBox1客户开户银行.Location = New System.Drawing.Point(143, 3)
		Me.TextBox1客户开户银行.Name = "TextBox1客户开户银行"
		Me.TextBox1客户开户银行.Size = New System.Drawing.Size(13, 21)
		Me.TextBox1客户开户银行.TabIndex = 4
		'
		'TextBox1客户法人代表
		'
		Me.TextBox1客户法人代表.Location = New System.Drawing.Point(66, 3)
		Me.TextBox1客户法人代表.Name = "TextBox1客户法人代表"
		Me.TextBox1客户法人代表.Size = New System.Drawing.Size(25, 21)
		Me.TextBox1客户法人代表.TabIndex = 3
		'
		'TextBox1客户网站
		'
		Me.TextBox1客户网站.Location = New System.Drawing.Point(47, 3)
		Me.TextBox1客户网站.Name = "TextBox1客户网站"
		Me.TextBox1客户网站.Size = New System.Drawing.Size(18, 21)
		Me.TextBox1客户网站.TabIndex = 2
		'
		'TextBox1客户邮箱
		'
		Me.TextBox1客户邮箱.Location = New System.Drawing.Point(28, 3)
		Me.TextBox1客户邮箱.Name = "TextBox1客户邮箱"
		Me.TextBox1客户邮箱.Size = New System.Drawing.Size(19, 21)
		Me.TextBox1客户邮箱.TabIndex = 1
		'
		'TextBox1客户QQ
		'
		Me.TextBox1客户QQ.Location = New System.Drawing.Point(3, 3)
		Me.TextBox1客户QQ.Name = "TextBox1客户QQ"
		Me.TextBox1客户QQ.Size = New System.Drawing.Size(19, 21)
		Me.TextBox1客户QQ.TabIndex = 0
		'
		'PictureBox1商标
		'
		Me.PictureBox1商标.Image = Global.图片.M_商标用这个
		Me.PictureBox1商标.Location = New System.Drawing.Point(37, 54)
		Me.PictureBox1商标.Name = "PictureBox1商标"
		Me.PictureBox1商标.Size = New System.Drawing.Size(54, 24)
		Me.PictureBox1商标.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me.PictureBox1商标.TabIndex = 4
		Me.PictureBox1商标.TabStop = False
		Me.PictureBox1商标.Visible = False
		'
		'RichTextBox1自定义字段
		'
		Me.RichTextBox1自定义字段.Dock = System.Windows.Forms.DockStyle.Fill
		Me.RichTextBox1自定义字段.Location = New System.Drawing.Point(3, 17)
		Me.RichTextBox1自定义字段.Name = "RichTextBox1自定义字段"
		Me.RichTextBox1自定义字段.Size = New System.Drawing.Size(879, 85)
		Me.RichTextBox1自定义字段.TabIndex = 0
		Me.RichTextBox1自定义字段.Text = ""
		'
		'Label23提示
		'
		Me.Label23提示.AutoSize = True
		Me.Label23提示.Location = New System.Drawing.Point(150, 209)
		Me.Label23提示.Name = "Label23提示"
		Me.Label23提示.Size = New System.Drawing.Size(0, 12)
		Me.Label23提示.TabIndex = 9
		'
		'PictureBox1打印
		'
		Me.PictureBox1打印.Location = New System.Drawing.Point(699, 173)
		Me.PictureBox1打印.Name = "PictureBox1打印"
		Me.PictureBox1打印.Size = New System.Drawing.Size(71, 30)
		Me.PictureBox1打印.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
		Me.PictureBox1打印.TabIndex = 8
		Me.PictureBox1打印.TabStop = False
		Me.PictureBox1打印.Visible = False
		'
		'Panel1打印模板
		'
		Me.Panel1打印模板.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Panel1打印模板.Location = New System.Drawing.Point(718, 200)
		Me.Panel1打印模板.Name = "Panel1打印模板"
		Me.Panel1打印模板.Size = New System.Drawing.Size(118, 24)
		Me.Panel1打印模板.TabIndex = 5
		Me.Panel1打印模板.Visible = False
		'
		'Panel2统计
		'
		Me.Panel2统计.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Panel2统计.Controls.Add(Me.Panel1总额)
		Me.Panel2统计.Controls.Add(Me.Panel1数量)
		Me.Panel2统计.Controls.Add(Me.Panel1状态)
		Me.Panel2统计.Controls.Add(Me.Panel1制表人)
		Me.Panel2统计.Controls.Add(Me.Panel1制表日期)
		Me.Panel2统计.Controls.Add(Me.Label21统计单位)
		Me.Panel2统计.Controls.Add(Me.Button1保存订单)
		Me.Panel2统计.Location = New System.Drawing.Point(12, 440)
		Me.Panel2统计.Name = "Panel2统计"
		Me.Panel2统计.Size = New System.Drawing.Size(896, 34)
		Me.Panel2统计.TabIndex = 3
		'
		'Panel1总额
		'
		Me.Panel1总额.Controls.Add(Me.TextBox1统计总额)
		Me.Panel1总额.Controls.Add(Me.Label19)
		Me.Panel1总额.Controls.Add(Me.Label20)
		Me.Panel1总额.Location = New System.Drawing.Point(525, 1)
		Me.Panel1总额.Name = "Panel1总额"
		Me.Panel1总额.Size = New System.Drawing.Size(163, 30)
		Me.Panel1总额.TabIndex = 11
		'
		'TextBox1统计总额
		'
		Me.TextBox1统计总额.Enabled = False
		Me.TextBox1统计总额.Location = New System.Drawing.Point(46, 3)
		Me.TextBox1统计总额.Name = "TextBox1统计总额"
		Me.TextBox1统计总额.Size = New System.Drawing.Size(88, 21)
		Me.TextBox1统计总额.TabIndex = 3
		Me.TextBox1统计总额.Text = "人民币"
		'
		'Label19
		'
		Me.Label19.AutoSize = True
		Me.Label19.Location = New System.Drawing.Point(3, 7)
		Me.Label19.Name = "Label19"
		Me.Label19.Size = New System.Drawing.Size(47, 12)
		Me.Label19.TabIndex = 2
		Me.Label19.Text = "合计:"
		'
		'Label20
		'
		Me.Label20.AutoSize = True
		Me.Label20.Location = New System.Drawing.Point(137, 7)
		Me.Label20.Name = "Label20"
		Me.Label20.Size = New System.Drawing.Size(17, 12)
		Me.Label20.TabIndex = 4
		Me.Label20.Text = "元"
		'
		'Panel1数量
		'
		Me.Panel1数量.Controls.Add(Me.TextBox1统计数量)
		Me.Panel1数量.Controls.Add(Me.Label18)
		Me.Panel1数量.Location = New System.Drawing.Point(414, 1)
		Me.Panel1数量.Name = "Panel1数量"
		Me.Panel1数量.Size = New System.Drawing.Size(108, 30)
		Me.Panel1数量.TabIndex = 11
		'
		'TextBox1统计数量
		'
		Me.TextBox1统计数量.Enabled = False
		Me.TextBox1统计数量.Location = New System.Drawing.Point(38, 3)
		Me.TextBox1统计数量.Name = "TextBox1统计数量"
		Me.TextBox1统计数量.Size = New System.Drawing.Size(67, 21)
		Me.TextBox1统计数量.TabIndex = 1
		'
		'Label18
		'
		Me.Label18.AutoSize = True
		Me.Label18.Location = New System.Drawing.Point(1, 7)
		Me.Label18.Name = "Label18"
		Me.Label18.Size = New System.Drawing.Size(35, 12)
		Me.Label18.TabIndex = 0
		Me.Label18.Text = "数量:"
		'
		'Panel1状态
		'
		Me.Panel1状态.Controls.Add(Me.ComboBox1订单状态)
		Me.Panel1状态.Controls.Add(Me.Label21)
		Me.Panel1状态.Location = New System.Drawing.Point(295, 3)
		Me.Panel1状态.Name = "Panel1状态"
		Me.Panel1状态.Size = New System.Drawing.Size(115, 30)
		Me.Panel1状态.TabIndex = 11
		'
		'Panel1制表人
		'
		Me.Panel1制表人.Controls.Add(Me.TextBox1制表人)
		Me.Panel1制表人.Controls.Add(Me.Label16)
		Me.Panel1制表人.Location = New System.Drawing.Point(160, 1)
		Me.Panel1制表人.Name = "Panel1制表人"
		Me.Panel1制表人.Size = New System.Drawing.Size(132, 30)
		Me.Panel1制表人.TabIndex = 11
		'
		'Panel1制表日期
		'
		Me.Panel1制表日期.Controls.Add(Me.TextBox1制表日期)
		Me.Panel1制表日期.Controls.Add(Me.Label15)
		Me.Panel1制表日期.Location = New System.Drawing.Point(5, 1)
		Me.Panel1制表日期.Name = "Panel1制表日期"
		Me.Panel1制表日期.Size = New System.Drawing.Size(152, 30)
		Me.Panel1制表日期.TabIndex = 11
		'
		'Label21统计单位
		'
		Me.Label21统计单位.AutoSize = True
		Me.Label21统计单位.Location = New System.Drawing.Point(528, 12)
		Me.Label21统计单位.Name = "Label21统计单位"
		Me.Label21统计单位.Size = New System.Drawing.Size(0, 12)
		Me.Label21统计单位.TabIndex = 5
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
		Me.PrintPreviewDialog1.ShowIcon = False
		Me.PrintPreviewDialog1.Visible = False
		'
		'打印单据
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackgroundImage = Global.图片.M_背景21
		Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.ClientSize = New System.Drawing.Size(920, 550)
		Me.Controls.Add(Me.Panel1父)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "打印单据"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "打印单据"
		CType(Me.DataGridView1产品列表, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ContextMenuStrip1.ResumeLayout(False)
		Me.GroupBox1客户资料.ResumeLayout(False)
		Me.GroupBox1客户资料.PerformLayout()
		Me.FlowLayoutPanel1.ResumeLayout(False)
		Me.Panel1客户ID.ResumeLayout(False)
		Me.Panel1客户ID.PerformLayout()
		Me.Panel1客户编码.ResumeLayout(False)
		Me.Panel1客户编码.PerformLayout()
		CType(Me.PictureBox1选择客户, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Panel1客户名称.ResumeLayout(False)
		Me.Panel1客户名称.PerformLayout()
		Me.Panel1联系人.ResumeLayout(False)
		Me.Panel1联系人.PerformLayout()
		Me.Panel1手机.ResumeLayout(False)
		Me.Panel1手机.PerformLayout()
		Me.Panel1电话.ResumeLayout(False)
		Me.Panel1电话.PerformLayout()
		Me.Panel1传真.ResumeLayout(False)
		Me.Panel1传真.PerformLayout()
		Me.Panel1送货地址.ResumeLayout(False)
		Me.Panel1送货地址.PerformLayout()
		Me.Panel1业务员.ResumeLayout(False)
		Me.Panel1业务员.PerformLayout()
		Me.Panel1合同编号.ResumeLayout(False)
		Me.Panel1合同编号.PerformLayout()
		Me.Panel1结账方式.ResumeLayout(False)
		Me.Panel1结账方式.PerformLayout()
		Me.Panel1送货车.ResumeLayout(False)
		Me.Panel1送货车.PerformLayout()
		Me.Panel1单号.ResumeLayout(False)
		Me.Panel1单号.PerformLayout()
		Me.Panel1送货日期.ResumeLayout(False)
		Me.Panel1送货日期.PerformLayout()
		Me.Panel1备注.ResumeLayout(False)
		Me.Panel1备注.PerformLayout()
		Me.Panel1备注1.ResumeLayout(False)
		Me.Panel1备注1.PerformLayout()
		Me.Panel1备注2.ResumeLayout(False)
		Me.Panel1备注2.PerformLayout()
		Me.Panel1备注3.ResumeLayout(False)
		Me.Panel1备注3.PerformLayout()
		Me.Panel1备注4.ResumeLayout(False)
		Me.Panel1备注4.PerformLayout()
		Me.Panel1备注5.ResumeLayout(False)
		Me.Panel1备注5.PerformLayout()
		Me.Panel1备注6.ResumeLayout(False)
		Me.Panel1备注6.PerformLayout()
		Me.GroupBox1表尾.ResumeLayout(False)
		Me.GroupBox1表尾.PerformLayout()
		Me.Panel1优惠.ResumeLayout(False)
		Me.Panel1优惠.PerformLayout()
		CType(Me.PictureBox1优惠问号, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Panel1运费.ResumeLayout(False)
		Me.Panel1运费.PerformLayout()
		Me.Panel2xls设置.ResumeLayout(False)
		Me.Panel2xls设置.PerformLayout()
		Me.Panel2纸张尺寸.ResumeLayout(False)
		Me.Panel2纸张尺寸.PerformLayout()
		Me.Panel1父.ResumeLayout(False)
		Me.Panel1父.PerformLayout()
		Me.Panel1提示11.ResumeLayout(False)
		Me.Panel1提示11.PerformLayout()
		Me.Panel2自定义字段.ResumeLayout(False)
		Me.GroupBox1自定义字段.ResumeLayout(False)
		Me.Panel2客户信息.ResumeLayout(False)
		Me.Panel2客户信息.PerformLayout()
		CType(Me.PictureBox1商标, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PictureBox1打印, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Panel2统计.ResumeLayout(False)
		Me.Panel2统计.PerformLayout()
		Me.Panel1总额.ResumeLayout(False)
		Me.Panel1总额.PerformLayout()
		Me.Panel1数量.ResumeLayout(False)
		Me.Panel1数量.PerformLayout()
		Me.Panel1状态.ResumeLayout(False)
		Me.Panel1状态.PerformLayout()
		Me.Panel1制表人.ResumeLayout(False)
		Me.Panel1制表人.PerformLayout()
		Me.Panel1制表日期.ResumeLayout(False)
		Me.Panel1制表日期.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
End Class
