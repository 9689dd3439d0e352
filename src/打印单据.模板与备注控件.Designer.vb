Partial Class 打印单据
    Inherits System.Windows.Forms.Form

    Friend WithEvents Timer1提示 As System.Windows.Forms.Timer
    Friend WithEvents Label23提示 As System.Windows.Forms.Label
    Friend WithEvents TextBox1打印模板 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Button1重选模板 As System.Windows.Forms.Button
    Friend WithEvents TextBox1单号前缀 As System.Windows.Forms.TextBox
    Friend WithEvents Button1邦定自定义标签 As System.Windows.Forms.Button
    Friend WithEvents RichTextBox1自定义标签 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label24运费 As System.Windows.Forms.Label
    Friend WithEvents TextBox1优惠 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TextBox1运费 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1优惠后总额 As System.Windows.Forms.TextBox
    Friend WithEvents Label26优惠总额 As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 显示数据库列ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1自定义字段 As System.Windows.Forms.GroupBox
    Friend WithEvents RichTextBox1自定义字段 As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel2自定义字段 As System.Windows.Forms.Panel
    Friend WithEvents TextBox1左移 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2excel模板存放路径 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TextBox1上移 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1优惠问号 As System.Windows.Forms.PictureBox
    Friend WithEvents RichTextBox1xls标签 As System.Windows.Forms.RichTextBox
    Friend WithEvents ListBox1使用过标签集 As System.Windows.Forms.ListBox
    Friend WithEvents TextBox1Excel模板产品名称宽度 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel2xls设置 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox1打印方式 As System.Windows.Forms.ComboBox
    Friend WithEvents Timer1确定打印 As System.Windows.Forms.Timer
    Friend WithEvents TextBox1备注1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1备注1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1备注2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1备注2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1备注3 As System.Windows.Forms.TextBox
    Friend WithEvents Label1备注3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1备注4 As System.Windows.Forms.TextBox
    Friend WithEvents Label1备注4 As System.Windows.Forms.Label
    Friend WithEvents TextBox1备注5 As System.Windows.Forms.TextBox
    Friend WithEvents Label1备注5 As System.Windows.Forms.Label
    Friend WithEvents Label1备注6 As System.Windows.Forms.Label
End Class
