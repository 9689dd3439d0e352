Partial Class 产品管理
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1产品分类 As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Button1添加分类 As System.Windows.Forms.Button
    Friend WithEvents TreeView1产品分类 As System.Windows.Forms.TreeView
    Friend WithEvents GroupBox1添加产品 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1产品列表 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1读取所有产品 As System.Windows.Forms.Button
    Friend WithEvents Button1显示添加产品 As System.Windows.Forms.Button
    Friend WithEvents DataGridView1产品列表 As System.Windows.Forms.DataGridView
    Friend WithEvents Button1关闭添加产品 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1产品图片 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1打开图片 As System.Windows.Forms.Button
    Friend WithEvents TextBox1产品名称 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1所属分类 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1拼音编码 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1单位 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1规格 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1型号 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2色泽 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3产地 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1成本价 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox1包装方式 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox1材质 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1供应商 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox1销售价 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1销售价2 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox1条码 As System.Windows.Forms.TextBox
End Class
