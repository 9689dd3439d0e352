<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_版面控件设置
    Inherits System.Windows.Forms.Form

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

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button1确定 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TextBox1自定义_备注6 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox1自定义_备注5 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox1自定义_备注4 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox1自定义_备注3 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox1自定义_备注2 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox1自定义_备注1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox1自定义_备注 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.CheckBox1客户ID = New System.Windows.Forms.CheckBox
        Me.CheckBox1客户编码 = New System.Windows.Forms.CheckBox
        Me.CheckBox1客户名称 = New System.Windows.Forms.CheckBox
        Me.CheckBox1联系人 = New System.Windows.Forms.CheckBox
        Me.CheckBox1手机 = New System.Windows.Forms.CheckBox
        Me.CheckBox1电话 = New System.Windows.Forms.CheckBox
        Me.CheckBox1传真 = New System.Windows.Forms.CheckBox
        Me.CheckBox1送货地址 = New System.Windows.Forms.CheckBox
        Me.CheckBox1业务员 = New System.Windows.Forms.CheckBox
        Me.CheckBox1合同编号 = New System.Windows.Forms.CheckBox
        Me.CheckBox1结帐方式 = New System.Windows.Forms.CheckBox
        Me.CheckBox1送货车 = New System.Windows.Forms.CheckBox
        Me.CheckBox1单号 = New System.Windows.Forms.CheckBox
        Me.CheckBox1送货日期 = New System.Windows.Forms.CheckBox
        Me.CheckBox1备注 = New System.Windows.Forms.CheckBox
        Me.CheckBox1备注1 = New System.Windows.Forms.CheckBox
        Me.CheckBox1备注2 = New System.Windows.Forms.CheckBox
        Me.CheckBox1备注3 = New System.Windows.Forms.CheckBox
        Me.CheckBox1备注4 = New System.Windows.Forms.CheckBox
        Me.CheckBox1备注5 = New System.Windows.Forms.CheckBox
        Me.CheckBox1备注6 = New System.Windows.Forms.CheckBox
        Me.CheckBox1制表日期 = New System.Windows.Forms.CheckBox
        Me.CheckBox1制表人 = New System.Windows.Forms.CheckBox
        Me.CheckBox1状态 = New System.Windows.Forms.CheckBox
        Me.CheckBox1数量 = New System.Windows.Forms.CheckBox
        Me.CheckBox1总额 = New System.Windows.Forms.CheckBox
        Me.CheckBox1运费 = New System.Windows.Forms.CheckBox
        Me.CheckBox1优惠 = New System.Windows.Forms.CheckBox
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Button1确定)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(690, 379)
        Me.Panel1.TabIndex = 0
        '
        'Button1确定
        '
        Me.Button1确定.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.发货单打印_版面设置_默认1
        Me.Button1确定.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1确定.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1确定.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1确定.Image = Global.振剑发货单打印软件.My.Resources.Resources.打印报表
        Me.Button1确定.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1确定.Location = New System.Drawing.Point(279, 330)
        Me.Button1确定.Name = "Button1确定"
        Me.Button1确定.Size = New System.Drawing.Size(132, 39)
        Me.Button1确定.TabIndex = 2
        Me.Button1确定.Text = "保存更改并关闭"
        Me.Button1确定.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBox1自定义_备注6)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.TextBox1自定义_备注5)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.TextBox1自定义_备注4)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.TextBox1自定义_备注3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.TextBox1自定义_备注2)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.TextBox1自定义_备注1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.TextBox1自定义_备注)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 171)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(666, 147)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "其他"
        '
        'TextBox1自定义_备注6
        '
        Me.TextBox1自定义_备注6.Location = New System.Drawing.Point(62, 110)
        Me.TextBox1自定义_备注6.Name = "TextBox1自定义_备注6"
        Me.TextBox1自定义_备注6.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1自定义_备注6.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 113)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "备注6："
        '
        'TextBox1自定义_备注5
        '
        Me.TextBox1自定义_备注5.Location = New System.Drawing.Point(431, 66)
        Me.TextBox1自定义_备注5.Name = "TextBox1自定义_备注5"
        Me.TextBox1自定义_备注5.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1自定义_备注5.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(385, 69)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "备注5："
        '
        'TextBox1自定义_备注4
        '
        Me.TextBox1自定义_备注4.Location = New System.Drawing.Point(239, 66)
        Me.TextBox1自定义_备注4.Name = "TextBox1自定义_备注4"
        Me.TextBox1自定义_备注4.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1自定义_备注4.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(190, 69)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "备注4："
        '
        'TextBox1自定义_备注3
        '
        Me.TextBox1自定义_备注3.Location = New System.Drawing.Point(60, 66)
        Me.TextBox1自定义_备注3.Name = "TextBox1自定义_备注3"
        Me.TextBox1自定义_备注3.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1自定义_备注3.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 69)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "备注3："
        '
        'TextBox1自定义_备注2
        '
        Me.TextBox1自定义_备注2.Location = New System.Drawing.Point(431, 23)
        Me.TextBox1自定义_备注2.Name = "TextBox1自定义_备注2"
        Me.TextBox1自定义_备注2.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1自定义_备注2.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(385, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "备注2："
        '
        'TextBox1自定义_备注1
        '
        Me.TextBox1自定义_备注1.Location = New System.Drawing.Point(240, 23)
        Me.TextBox1自定义_备注1.Name = "TextBox1自定义_备注1"
        Me.TextBox1自定义_备注1.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1自定义_备注1.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(190, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "备注1："
        '
        'TextBox1自定义_备注
        '
        Me.TextBox1自定义_备注.Location = New System.Drawing.Point(60, 23)
        Me.TextBox1自定义_备注.Name = "TextBox1自定义_备注"
        Me.TextBox1自定义_备注.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1自定义_备注.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "备注0："
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.FlowLayoutPanel1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(666, 139)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "单据选项   (√表示显示，X表示不显示)"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1客户ID)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1客户编码)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1客户名称)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1联系人)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1手机)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1电话)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1传真)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1送货地址)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1业务员)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1合同编号)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1结帐方式)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1送货车)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1单号)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1送货日期)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1备注)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1备注1)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1备注2)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1备注3)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1备注4)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1备注5)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1备注6)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1制表日期)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1制表人)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1状态)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1数量)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1总额)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1运费)
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1优惠)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 17)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(660, 119)
        Me.FlowLayoutPanel1.TabIndex = 2
        '
        'CheckBox1客户ID
        '
        Me.CheckBox1客户ID.AutoSize = True
        Me.CheckBox1客户ID.Checked = True
        Me.CheckBox1客户ID.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1客户ID.Location = New System.Drawing.Point(6, 15)
        Me.CheckBox1客户ID.Margin = New System.Windows.Forms.Padding(6, 15, 3, 3)
        Me.CheckBox1客户ID.Name = "CheckBox1客户ID"
        Me.CheckBox1客户ID.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox1客户ID.TabIndex = 0
        Me.CheckBox1客户ID.Text = "客户ID"
        Me.CheckBox1客户ID.UseVisualStyleBackColor = True
        '
        'CheckBox1客户编码
        '
        Me.CheckBox1客户编码.AutoSize = True
        Me.CheckBox1客户编码.Checked = True
        Me.CheckBox1客户编码.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1客户编码.Location = New System.Drawing.Point(75, 15)
        Me.CheckBox1客户编码.Margin = New System.Windows.Forms.Padding(6, 15, 3, 3)
        Me.CheckBox1客户编码.Name = "CheckBox1客户编码"
        Me.CheckBox1客户编码.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox1客户编码.TabIndex = 1
        Me.CheckBox1客户编码.Text = "客户编码"
        Me.CheckBox1客户编码.UseVisualStyleBackColor = True
        '
        'CheckBox1客户名称
        '
        Me.CheckBox1客户名称.AutoSize = True
        Me.CheckBox1客户名称.Checked = True
        Me.CheckBox1客户名称.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1客户名称.Location = New System.Drawing.Point(156, 15)
        Me.CheckBox1客户名称.Margin = New System.Windows.Forms.Padding(6, 15, 3, 3)
        Me.CheckBox1客户名称.Name = "CheckBox1客户名称"
        Me.CheckBox1客户名称.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox1客户名称.TabIndex = 2
        Me.CheckBox1客户名称.Text = "客户名称"
        Me.CheckBox1客户名称.UseVisualStyleBackColor = True
        '
        'CheckBox1联系人
        '
        Me.CheckBox1联系人.AutoSize = True
        Me.CheckBox1联系人.Checked = True
        Me.CheckBox1联系人.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1联系人.Location = New System.Drawing.Point(237, 15)
        Me.CheckBox1联系人.Margin = New System.Windows.Forms.Padding(6, 15, 3, 3)
        Me.CheckBox1联系人.Name = "CheckBox1联系人"
        Me.CheckBox1联系人.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox1联系人.TabIndex = 3
        Me.CheckBox1联系人.Text = "联系人"
        Me.CheckBox1联系人.UseVisualStyleBackColor = True
        '
        'CheckBox1手机
        '
        Me.CheckBox1手机.AutoSize = True
        Me.CheckBox1手机.Checked = True
        Me.CheckBox1手机.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1手机.Location = New System.Drawing.Point(306, 15)
        Me.CheckBox1手机.Margin = New System.Windows.Forms.Padding(6, 15, 3, 3)
        Me.CheckBox1手机.Name = "CheckBox1手机"
        Me.CheckBox1手机.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1手机.TabIndex = 4
        Me.CheckBox1手机.Text = "手机"
        Me.CheckBox1手机.UseVisualStyleBackColor = True
        '
        'CheckBox1电话
        '
        Me.CheckBox1电话.AutoSize = True
        Me.CheckBox1电话.Checked = True
        Me.CheckBox1电话.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1电话.Location = New System.Drawing.Point(363, 15)
        Me.CheckBox1电话.Margin = New System.Windows.Forms.Padding(6, 15, 3, 3)
        Me.CheckBox1电话.Name = "CheckBox1电话"
        Me.CheckBox1电话.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1电话.TabIndex = 5
        Me.CheckBox1电话.Text = "电话"
        Me.CheckBox1电话.UseVisualStyleBackColor = True
        '
        'CheckBox1传真
        '
        Me.CheckBox1传真.AutoSize = True
        Me.CheckBox1传真.Checked = True
        Me.CheckBox1传真.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1传真.Location = New System.Drawing.Point(420, 15)
        Me.CheckBox1传真.Margin = New System.Windows.Forms.Padding(6, 15, 3, 3)
        Me.CheckBox1传真.Name = "CheckBox1传真"
        Me.CheckBox1传真.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1传真.TabIndex = 6
        Me.CheckBox1传真.Text = "传真"
        Me.CheckBox1传真.UseVisualStyleBackColor = True
        '
        'CheckBox1送货地址
        '
        Me.CheckBox1送货地址.AutoSize = True
        Me.CheckBox1送货地址.Checked = True
        Me.CheckBox1送货地址.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1送货地址.Location = New System.Drawing.Point(477, 15)
        Me.CheckBox1送货地址.Margin = New System.Windows.Forms.Padding(6, 15, 3, 3)
        Me.CheckBox1送货地址.Name = "CheckBox1送货地址"
        Me.CheckBox1送货地址.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox1送货地址.TabIndex = 7
        Me.CheckBox1送货地址.Text = "送货地址"
        Me.CheckBox1送货地址.UseVisualStyleBackColor = True
        '
        'CheckBox1业务员
        '
        Me.CheckBox1业务员.AutoSize = True
        Me.CheckBox1业务员.Checked = True
        Me.CheckBox1业务员.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1业务员.Location = New System.Drawing.Point(558, 15)
        Me.CheckBox1业务员.Margin = New System.Windows.Forms.Padding(6, 15, 3, 3)
        Me.CheckBox1业务员.Name = "CheckBox1业务员"
        Me.CheckBox1业务员.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox1业务员.TabIndex = 8
        Me.CheckBox1业务员.Text = "业务员"
        Me.CheckBox1业务员.UseVisualStyleBackColor = True
        '
        'CheckBox1合同编号
        '
        Me.CheckBox1合同编号.AutoSize = True
        Me.CheckBox1合同编号.Checked = True
        Me.CheckBox1合同编号.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1合同编号.Location = New System.Drawing.Point(6, 49)
        Me.CheckBox1合同编号.Margin = New System.Windows.Forms.Padding(6, 15, 3, 3)
        Me.CheckBox1合同编号.Name = "CheckBox1合同编号"
        Me.CheckBox1合同编号.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox1合同编号.TabIndex = 9
        Me.CheckBox1合同编号.Text = "合同编号"
        Me.CheckBox1合同编号.UseVisualStyleBackColor = True
        '
        'CheckBox1结帐方式
        '
        Me.CheckBox1结帐方式.AutoSize = True
        Me.CheckBox1结帐方式.Checked = True
        Me.CheckBox1结帐方式.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1结帐方式.Location = New System.Drawing.Point(87, 49)
        Me.CheckBox1结帐方式.Margin = New System.Windows.Forms.Padding(6, 15, 3, 3)
        Me.CheckBox1结帐方式.Name = "CheckBox1结帐方式"
        Me.CheckBox1结帐方式.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox1结帐方式.TabIndex = 10
        Me.CheckBox1结帐方式.Text = "结帐方式"
        Me.CheckBox1结帐方式.UseVisualStyleBackColor = True
        '
        'CheckBox1送货车
        '
        Me.CheckBox1送货车.AutoSize = True
        Me.CheckBox1送货车.Checked = True
        Me.CheckBox1送货车.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1送货车.Location = New System.Drawing.Point(168, 49)
        Me.CheckBox1送货车.Margin = New System.Windows.Forms.Padding(6, 15, 3, 3)
        Me.CheckBox1送货车.Name = "CheckBox1送货车"
        Me.CheckBox1送货车.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox1送货车.TabIndex = 11
        Me.CheckBox1送货车.Text = "送货车"
        Me.CheckBox1送货车.UseVisualStyleBackColor = True
        '
        'CheckBox1单号
        '
        Me.CheckBox1单号.AutoSize = True
        Me.CheckBox1单号.Checked = True
        Me.CheckBox1单号.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1单号.Location = New System.Drawing.Point(237, 49)
        Me.CheckBox1单号.Margin = New System.Windows.Forms.Padding(6, 15, 3, 3)
        Me.CheckBox1单号.Name = "CheckBox1单号"
        Me.CheckBox1单号.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1单号.TabIndex = 12
        Me.CheckBox1单号.Text = "单号"
        Me.CheckBox1单号.UseVisualStyleBackColor = True
        '
        'CheckBox1送货日期
        '
        Me.CheckBox1送货日期.AutoSize = True
        Me.CheckBox1送货日期.Checked = True
        Me.CheckBox1送货日期.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1送货日期.Location = New System.Drawing.Point(294, 49)
        Me.CheckBox1送货日期.Margin = New System.Windows.Forms.Padding(6, 15, 3, 3)
        Me.CheckBox1送货日期.Name = "CheckBox1送货日期"
        Me.CheckBox1送货日期.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox1送货日期.TabIndex = 13
        Me.CheckBox1送货日期.Text = "送货日期"
        Me.CheckBox1送货日期.UseVisualStyleBackColor = True
        '
        'CheckBox1备注
        '
        Me.CheckBox1备注.AutoSize = True
        Me.CheckBox1备注.Checked = True
        Me.CheckBox1备注.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1备注.Location = New System.Drawing.Point(375, 49)
        Me.CheckBox1备注.Margin = New System.Windows.Forms.Padding(6, 15, 3, 3)
        Me.CheckBox1备注.Name = "CheckBox1备注"
        Me.CheckBox1备注.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1备注.TabIndex = 14
        Me.CheckBox1备注.Text = "备注"
        Me.CheckBox1备注.UseVisualStyleBackColor = True
        '
        'CheckBox1备注1
        '
        Me.CheckBox1备注1.AutoSize = True
        Me.CheckBox1备注1.Checked = True
        Me.CheckBox1备注1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1备注1.Location = New System.Drawing.Point(432, 49)
        Me.CheckBox1备注1.Margin = New System.Windows.Forms.Padding(6, 15, 3, 3)
        Me.CheckBox1备注1.Name = "CheckBox1备注1"
        Me.CheckBox1备注1.Size = New System.Drawing.Size(54, 16)
        Me.CheckBox1备注1.TabIndex = 15
        Me.CheckBox1备注1.Text = "备注1"
        Me.CheckBox1备注1.UseVisualStyleBackColor = True
        '
        'CheckBox1备注2
        '
        Me.CheckBox1备注2.AutoSize = True
        Me.CheckBox1备注2.Checked = True
        Me.CheckBox1备注2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1备注2.Location = New System.Drawing.Point(495, 49)
        Me.CheckBox1备注2.Margin = New System.Windows.Forms.Padding(6, 15, 3, 3)
        Me.CheckBox1备注2.Name = "CheckBox1备注2"
        Me.CheckBox1备注2.Size = New System.Drawing.Size(54, 16)
        Me.CheckBox1备注2.TabIndex = 16
        Me.CheckBox1备注2.Text = "备注2"
        Me.CheckBox1备注2.UseVisualStyleBackColor = True
        '
        'CheckBox1备注3
        '
        Me.CheckBox1备注3.AutoSize = True
        Me.CheckBox1备注3.Checked = True
        Me.CheckBox1备注3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1备注3.Location = New System.Drawing.Point(558, 49)
        Me.CheckBox1备注3.Margin = New System.Windows.Forms.Padding(6, 15, 3, 3)
        Me.CheckBox1备注3.Name = "CheckBox1备注3"
        Me.CheckBox1备注3.Size = New System.Drawing.Size(54, 16)
        Me.CheckBox1备注3.TabIndex = 17
        Me.CheckBox1备注3.Text = "备注3"
        Me.CheckBox1备注3.UseVisualStyleBackColor = True
        '
        'CheckBox1备注4
        '
        Me.CheckBox1备注4.AutoSize = True
        Me.CheckBox1备注4.Checked = True
        Me.CheckBox1备注4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1备注4.Location = New System.Drawing.Point(6, 83)
        Me.CheckBox1备注4.Margin = New System.Windows.Forms.Padding(6, 15, 3, 3)
        Me.CheckBox1备注4.Name = "CheckBox1备注4"
        Me.CheckBox1备注4.Size = New System.Drawing.Size(54, 16)
        Me.CheckBox1备注4.TabIndex = 18
        Me.CheckBox1备注4.Text = "备注4"
        Me.CheckBox1备注4.UseVisualStyleBackColor = True
        '
        'CheckBox1备注5
        '
        Me.CheckBox1备注5.AutoSize = True
        Me.CheckBox1备注5.Checked = True
        Me.CheckBox1备注5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1备注5.Location = New System.Drawing.Point(69, 83)
        Me.CheckBox1备注5.Margin = New System.Windows.Forms.Padding(6, 15, 3, 3)
        Me.CheckBox1备注5.Name = "CheckBox1备注5"
        Me.CheckBox1备注5.Size = New System.Drawing.Size(54, 16)
        Me.CheckBox1备注5.TabIndex = 19
        Me.CheckBox1备注5.Text = "备注5"
        Me.CheckBox1备注5.UseVisualStyleBackColor = True
        '
        'CheckBox1备注6
        '
        Me.CheckBox1备注6.AutoSize = True
        Me.CheckBox1备注6.Checked = True
        Me.CheckBox1备注6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1备注6.Location = New System.Drawing.Point(132, 83)
        Me.CheckBox1备注6.Margin = New System.Windows.Forms.Padding(6, 15, 3, 3)
        Me.CheckBox1备注6.Name = "CheckBox1备注6"
        Me.CheckBox1备注6.Size = New System.Drawing.Size(54, 16)
        Me.CheckBox1备注6.TabIndex = 20
        Me.CheckBox1备注6.Text = "备注6"
        Me.CheckBox1备注6.UseVisualStyleBackColor = True
        '
        'CheckBox1制表日期
        '
        Me.CheckBox1制表日期.AutoSize = True
        Me.CheckBox1制表日期.Checked = True
        Me.CheckBox1制表日期.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1制表日期.Location = New System.Drawing.Point(195, 83)
        Me.CheckBox1制表日期.Margin = New System.Windows.Forms.Padding(6, 15, 3, 3)
        Me.CheckBox1制表日期.Name = "CheckBox1制表日期"
        Me.CheckBox1制表日期.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox1制表日期.TabIndex = 21
        Me.CheckBox1制表日期.Text = "制表日期"
        Me.CheckBox1制表日期.UseVisualStyleBackColor = True
        '
        'CheckBox1制表人
        '
        Me.CheckBox1制表人.AutoSize = True
        Me.CheckBox1制表人.Checked = True
        Me.CheckBox1制表人.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1制表人.Location = New System.Drawing.Point(276, 83)
        Me.CheckBox1制表人.Margin = New System.Windows.Forms.Padding(6, 15, 3, 3)
        Me.CheckBox1制表人.Name = "CheckBox1制表人"
        Me.CheckBox1制表人.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox1制表人.TabIndex = 22
        Me.CheckBox1制表人.Text = "制表人"
        Me.CheckBox1制表人.UseVisualStyleBackColor = True
        '
        'CheckBox1状态
        '
        Me.CheckBox1状态.AutoSize = True
        Me.CheckBox1状态.Checked = True
        Me.CheckBox1状态.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1状态.Location = New System.Drawing.Point(345, 83)
        Me.CheckBox1状态.Margin = New System.Windows.Forms.Padding(6, 15, 3, 3)
        Me.CheckBox1状态.Name = "CheckBox1状态"
        Me.CheckBox1状态.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1状态.TabIndex = 23
        Me.CheckBox1状态.Text = "状态"
        Me.CheckBox1状态.UseVisualStyleBackColor = True
        '
        'CheckBox1数量
        '
        Me.CheckBox1数量.AutoSize = True
        Me.CheckBox1数量.Checked = True
        Me.CheckBox1数量.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1数量.Location = New System.Drawing.Point(402, 83)
        Me.CheckBox1数量.Margin = New System.Windows.Forms.Padding(6, 15, 3, 3)
        Me.CheckBox1数量.Name = "CheckBox1数量"
        Me.CheckBox1数量.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1数量.TabIndex = 24
        Me.CheckBox1数量.Text = "数量"
        Me.CheckBox1数量.UseVisualStyleBackColor = True
        '
        'CheckBox1总额
        '
        Me.CheckBox1总额.AutoSize = True
        Me.CheckBox1总额.Checked = True
        Me.CheckBox1总额.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1总额.Location = New System.Drawing.Point(459, 83)
        Me.CheckBox1总额.Margin = New System.Windows.Forms.Padding(6, 15, 3, 3)
        Me.CheckBox1总额.Name = "CheckBox1总额"
        Me.CheckBox1总额.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1总额.TabIndex = 25
        Me.CheckBox1总额.Text = "总额"
        Me.CheckBox1总额.UseVisualStyleBackColor = True
        '
        'CheckBox1运费
        '
        Me.CheckBox1运费.AutoSize = True
        Me.CheckBox1运费.Checked = True
        Me.CheckBox1运费.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1运费.Location = New System.Drawing.Point(516, 83)
        Me.CheckBox1运费.Margin = New System.Windows.Forms.Padding(6, 15, 3, 3)
        Me.CheckBox1运费.Name = "CheckBox1运费"
        Me.CheckBox1运费.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1运费.TabIndex = 26
        Me.CheckBox1运费.Text = "运费"
        Me.CheckBox1运费.UseVisualStyleBackColor = True
        '
        'CheckBox1优惠
        '
        Me.CheckBox1优惠.AutoSize = True
        Me.CheckBox1优惠.Checked = True
        Me.CheckBox1优惠.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1优惠.Location = New System.Drawing.Point(573, 83)
        Me.CheckBox1优惠.Margin = New System.Windows.Forms.Padding(6, 15, 3, 3)
        Me.CheckBox1优惠.Name = "CheckBox1优惠"
        Me.CheckBox1优惠.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1优惠.TabIndex = 27
        Me.CheckBox1优惠.Text = "优惠"
        Me.CheckBox1优惠.UseVisualStyleBackColor = True
        '
        'Form2_版面控件设置
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.发货单打印_版面设置_默认0
        Me.ClientSize = New System.Drawing.Size(690, 379)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2_版面控件设置"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "版面设置"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1客户ID As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1客户编码 As System.Windows.Forms.CheckBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents CheckBox1客户名称 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1联系人 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1手机 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1电话 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1传真 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1送货地址 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1业务员 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1合同编号 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1结帐方式 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1送货车 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1单号 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1送货日期 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1备注 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1备注1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1备注2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1备注3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1备注4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1备注5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1备注6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1制表日期 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1制表人 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1状态 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1数量 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1总额 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1运费 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1优惠 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1自定义_备注 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1自定义_备注1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1自定义_备注2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1自定义_备注3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox1自定义_备注4 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox1自定义_备注5 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox1自定义_备注6 As System.Windows.Forms.TextBox
    Friend WithEvents Button1确定 As System.Windows.Forms.Button
End Class
