' Declares the fields of one part of a Windows Forms form class: labels, panels, text boxes, combo
' boxes, data grid text columns, a context menu, a print document with its preview dialog, a web
' browser, a picture box and a timer, plus a few private fields that hold state. Every control
' field is Friend WithEvents, so any method of the class with a Handles clause naming that field
' receives its events. The fields stay Nothing until something assigns them.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 打印单据
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets any code in the same assembly read or replace these controls. Assigning a new
    ''' object to a WithEvents field moves its Handles-bound handlers over to that new object.
    ''' </summary>
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel2统计 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBox1统计数量 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1统计总额 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21统计单位 As System.Windows.Forms.Label
    ''' <summary>
    ''' The preview dialog shows pages only once its Document property points at a PrintDocument
    ''' such as the one below. The PrintDocument raises PrintPage once per page, so the drawing work
    ''' belongs in a handler of that event.
    ''' </summary>
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    ''' <summary>
    ''' Context menu whose entries follow; the ToolStripSeparator entries only draw a dividing line
    ''' between the clickable items.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 删除选中行ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 添加行ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1商标 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1打印模板 As System.Windows.Forms.Panel
    Friend WithEvents Panel2客户信息 As System.Windows.Forms.Panel
    Friend WithEvents TextBox1客户QQ As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1客户邮箱 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1客户网站 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1客户法人代表 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1客户开户银行 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1客户银行帐号 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1客户银行开户名称 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1客户注册资金 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1客户自定义1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1客户自定义4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1客户自定义3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1客户自定义2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1客户自定义6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1客户自定义5 As System.Windows.Forms.TextBox
    Friend WithEvents Label21纸张宽度 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1订单状态 As System.Windows.Forms.ComboBox
    Friend WithEvents Button1关闭程序 As System.Windows.Forms.Button
    ''' <summary>
    ''' A WebBrowser loads its page asynchronously, so reading or printing its content has to wait
    ''' until DocumentCompleted is raised.
    ''' </summary>
    Friend WithEvents WebBrowser1打印 As System.Windows.Forms.WebBrowser
    Friend WithEvents PictureBox1打印 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler may touch these controls
    ''' directly. It raises nothing until Enabled is True or Start is called.
    ''' </summary>
    Friend WithEvents Timer1打印 As System.Windows.Forms.Timer
    Friend WithEvents TextBox1打印尺寸宽 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TextBox1打印尺寸高 As System.Windows.Forms.TextBox
    Friend WithEvents Panel2纸张尺寸 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox1纸张大小选择 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Grid text columns; the DataGridView that owns them raises the cell events, not the columns
    ''' themselves.
    ''' </summary>
    Friend WithEvents Column1备注 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1条码 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1拼音编码 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1供应商 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1色泽 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1产地 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1包装方式 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1材质 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1成本价 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1销售价1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1销售价2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 设置产品列名称及排序ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label11提示 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1重命名列名称 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1提示2 As System.Windows.Forms.Label
    Friend WithEvents Panel1提示11 As System.Windows.Forms.Panel

    ''' <summary>
    ''' Dim at class level makes this Private, and it starts at 0 for each new instance of the form.
    ''' </summary>
    Dim 运费 As Double        '放置订单运费。
    ''' <summary>
    ''' Declared without WithEvents, so no Handles clause can bind to this button; any handler has
    ''' to be attached with AddHandler, and it stays Nothing until assigned.
    ''' </summary>
    Private btnNewButton As System.Windows.Forms.Button
    ''' <summary>
    ''' Starts False for each new instance of the form.
    ''' </summary>
    Dim 打印单据_是否有数据 As Boolean  '防止上次的数据在新建订单时读入
End Class
