Partial Class 打印单据
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox1客户资料 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1单号 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox1备注 As System.Windows.Forms.TextBox
    Friend WithEvents Label备注 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1送货车 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1送货车 As System.Windows.Forms.Label
    Friend WithEvents TextBox1客户id As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1选择客户 As System.Windows.Forms.PictureBox
    Friend WithEvents DateTimePicker1送货日期 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox2合同编号 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1业务员 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1业务员 As System.Windows.Forms.Label
    Friend WithEvents TextBox2传真 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox1电话 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox1手机 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1结账方式 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox1联系人 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1客户名称 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1客户编码 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1产品列表 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1表尾 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1保存订单 As System.Windows.Forms.Button
    Friend WithEvents TextBox1制表人 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TextBox1制表日期 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel1父 As System.Windows.Forms.Panel
    Friend WithEvents Button1确定打印 As System.Windows.Forms.Button
    Friend WithEvents Button1打印预览 As System.Windows.Forms.Button
    Friend WithEvents TextBox1送货地址 As System.Windows.Forms.TextBox
End Class
