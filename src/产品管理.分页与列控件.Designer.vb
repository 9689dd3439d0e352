Partial Class 产品管理
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBox1显示产品图片 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1跳转 As System.Windows.Forms.Button
    Friend WithEvents TextBox1跳转 As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label1页数统计 As System.Windows.Forms.Label
    Friend WithEvents Button1尾页 As System.Windows.Forms.Button
    Friend WithEvents Button1下一页 As System.Windows.Forms.Button
    Friend WithEvents Button1上一页 As System.Windows.Forms.Button
    Friend WithEvents Button1头页 As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBox1重量 As System.Windows.Forms.TextBox
    Friend WithEvents Column1产品序号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1产品编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1产品图片 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column1图片地址 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1所属分类 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1分类id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1产品名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1拼音编码 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1规格 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1型号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1单位 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1重量 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1色泽 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1产地 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1成本价 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1销售价1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1销售价2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1条码 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1包装方式 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1材质 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1供应商 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1是否停用 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button1批量导入产品 As System.Windows.Forms.Button
End Class
