''' <summary>
''' 打印单据中前面几部分用到、却没有写出的成员，以及它的事件处理。
''' </summary>
Partial Public Class 打印单据
    Inherits System.Windows.Forms.Form

    Const Section打印 As String = "打印"
    Const Key打印 As String = "打印模板"
    Const Key制表人 As String = "制表人"

    ''' <summary>单据的种类："发货单"，或 "代发清单"、"VB.NET"。</summary>
    Dim 单据类型 As String = "发货单"
    ''' <summary>正在编辑或刚保存的订单的 id。</summary>
    Dim 当前订单id As Integer = 0
    ''' <summary>打开这张单据的订单列表窗口（主窗口）。</summary>
    Public F发货单窗体 As Form1
    Dim 自定义字段开始滚动 As Boolean = False
    Dim 验证确认 As Boolean = False
    ''' <summary>收起、展开自定义字段面板的按钮，Load 时放到面板上。</summary>
    Dim Button1向下滚动 As New Button

    ' HTML 打印用的模板文件名、模板内容、缩放值与标记的值。
    Dim 模板文件名 As String = ""
    Dim 模板内文件内容 As String = ""
    Dim 打印缩放值 As String = ""
    Dim 标题 As String = "", 制表日期 As String = "", 送货车 As String = "", 备注 As String = "", 结算方式 As String = "", 送货日期 As String = ""
    Dim 传入目录 As String = "", 网络目录 As String = "", 下载目录 As String = "", 公司邮编 As String = "", 公司手机 As String = "", 标识 As String = ""

    ''' <summary>
    ''' 产品列表的列名改成代码找单元格时用的名字：去掉设计器的 "Column1" 前缀，产品名称、条码、色泽 叫 名称、条形码、颜色；
    ''' 列标题用配置 [列名称] 中保存的名字。
    ''' </summary>
    Sub 重命名列()
        For Each 列 As DataGridViewColumn In DataGridView1产品列表.Columns
            列.Name = 列.Name.Replace("Column1", "").Replace("产品名称", "名称").Replace("条码", "条形码").Replace("色泽", "颜色")
            列.HeaderText = ReadIniValue("列名称", 列.Name, 列.HeaderText, IniPath)
        Next
    End Sub

    ''' <summary>
    ''' 按配置 [排序] 中各列的位置排列产品列，位置从小到大逐列设 DisplayIndex。Mono 设 DisplayIndex 后按它重排，
    ''' 这一列可能排在该位置原有的那一列之后；那时把那一列移到这一列之后。
    ''' </summary>
    Sub 排列产品列()
        Dim 排序 = DataGridView1产品列表.Columns.Cast(Of DataGridViewColumn).Select(Function(c) New With {.列 = c, .值 = ReadIniValue("排序", c.Name, "", IniPath)}).
            Where(Function(p) p.值 <> "").OrderBy(Function(p) CInt(p.值)).ToList()
        For Each 项 In 排序
            Dim 列 As DataGridViewColumn = 项.列, 位置 As Integer = CInt(项.值)
            列.DisplayIndex = 位置
            If 列.DisplayIndex <> 位置 Then DataGridView1产品列表.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.DisplayIndex = 位置).DisplayIndex = 位置 + 2
        Next
    End Sub

    ''' <summary>在产品列表末尾加一行，各格都是空文字。</summary>
    Sub 添加空行()
        DataGridView1产品列表.Rows.Add(Enumerable.Repeat(CObj(""), DataGridView1产品列表.ColumnCount).ToArray())
    End Sub

    ''' <summary>藏起只在打印时用的控件。</summary>
    Sub 报表隐藏()
        WebBrowser1打印.Visible = False
        RichTextBox1自定义标签.Visible = False
        RichTextBox1xls标签.Visible = False
    End Sub

    Private Sub Button1向下滚动_Click(ByVal sender As Object, ByVal e As EventArgs)
        显示隐藏自定义字段()
    End Sub

    ''' <summary>把一步操作记进操作日志。</summary>
    Sub 进度f(ByVal 步骤 As String, ByVal 说明 As String, ByVal 操作人 As String, ByVal 已确认 As Boolean)
        记录操作目志(操作人 & " " & 步骤 & 说明)
    End Sub

    ''' <summary>提示先保存，并把焦点放到保存按钮上。</summary>
    Sub 保存当前订单(ByVal 提示 As String, ByVal 保存按钮 As Button)
        提示信息(提示)
        保存按钮.Focus()
    End Sub

    ''' <summary>Excel 打印完后清掉这次用过的标签。</summary>
    Sub clear()
        ListBox1使用过标签集.Items.Clear()
    End Sub

    Private Sub 打印单据_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        大小改变()
    End Sub

    Private Sub Button1关闭程序_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1关闭程序.Click
        Close()
    End Sub

    ''' <summary>新单据时轮流显示两条提示。</summary>
    Private Sub Timer1提示_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1提示.Tick
        Label11提示.Visible = Not Label11提示.Visible
        Label1提示2.Visible = Not Label11提示.Visible
    End Sub

    ''' <summary>重算优惠后总额：统计总额加运费减优惠。</summary>
    Private Sub 运费优惠_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox1运费.TextChanged, TextBox1优惠.TextChanged
        运费 = Val(TextBox1运费.Text)
        TextBox1优惠后总额.Text = 小数点后两位(Val(TextBox1统计总额.Text) + 运费 - Val(TextBox1优惠.Text))
    End Sub

    Private Sub 数字框_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1运费.KeyPress, TextBox1优惠.KeyPress, TextBox1Excel模板产品名称宽度.KeyPress, TextBox1上移.KeyPress, TextBox1左移.KeyPress
        只许输入数字(e)
    End Sub

    Private Sub PictureBox1优惠问号_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox1优惠问号.Click
        提示信息("编辑产品行后，行金额按所选的计算公式算出：" & vbCrLf & String.Join(vbCrLf, {"数量×单价", "金额×单价", "重量×单价", "数量×金额×单价"}.Select(Function(公式, i) ComboBox1计算公式.Items(i).ToString & "：" & 公式)) &
                   vbCrLf & "优惠后总额 = 统计总额 + 运费 - 优惠。")
    End Sub

    Private Sub TextBox1单号前缀_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox1单号前缀.TextChanged
        If 打印单据程序启动完 Then WriteIniValue("公司", "单号前缀", TextBox1单号前缀.Text.Trim, IniPath)
    End Sub

    Private Sub ComboBox1计算公式_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox1计算公式.SelectedIndexChanged
        If 打印单据程序启动完 Then WriteIniValue("计算方式", "计算公式", ComboBox1计算公式.SelectedIndex, IniPath)
    End Sub

    Private Sub 删除选中行ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 删除选中行ToolStripMenuItem.Click
        If DataGridView1产品列表.CurrentRow IsNot Nothing AndAlso DataGridView1产品列表.CurrentRow.Index < DataGridView1产品列表.RowCount - 1 Then DataGridView1产品列表.Rows.Remove(DataGridView1产品列表.CurrentRow)
    End Sub

    Private Sub 添加行ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 添加行ToolStripMenuItem.Click
        添加空行()
    End Sub

    ''' <summary>保存并打印：新单据先保存（同 保存订单），存好或是修改的单据再按模板打印。</summary>
    Private Sub Button1确定打印_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1确定打印.Click
        If Button1保存订单.Enabled Then Button1保存订单_Click(sender, e)
        If Not Button1保存订单.Enabled OrElse 修改 Then 显示标签打印预览(sender, e)
    End Sub

    ''' <summary>HTML 模板写好并在 WebBrowser1打印 中打开后，打印这一页。</summary>
    Private Sub Timer1确定打印_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1确定打印.Tick
        Timer1确定打印.Enabled = False
        Try
            WebBrowser1打印.Print()
        Catch ex As Exception
            WriteErrorLog(ex)
        End Try
    End Sub

    Private Sub Button1版面控件设置_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1版面控件设置.Click
        Dim 设置 As New Form2_版面控件设置
        If 设置.ShowDialog() = DialogResult.OK Then 控件显示隐藏()
    End Sub

    Private Sub Button1邦定自定义标签_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1邦定自定义标签.Click
        Dim 标签 As New 自定义标签 With {.当前选择打印模板 = TextBox1打印模板.Text.Trim}
        标签.ShowDialog()
    End Sub

    ''' <summary>重选打印模板：打开 选择模板，选中的记进配置，下次 Load 时读回。</summary>
    Private Sub 打印标签_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1重选模板.Click
        Dim f As New 选择模板
        If f.ShowDialog() = DialogResult.OK Then
            TextBox1打印模板.Text = f.模板名
            WriteIniValue(Section打印, Key打印, f.模板名, IniPath)
        End If
    End Sub

    ''' <summary>用 "|" 分隔的各项编辑结账方式或送货车的可选列表，存进 自定义 表。</summary>
    Private Sub 列表管理_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1结账方式管理.Click, Button1送货车管理.Click
        Try
            Dim 下拉框 As ComboBox = If(sender Is Button1结账方式管理, ComboBox1结账方式, ComboBox1送货车)
            Dim 列表 As String = InputBox("各项之间用 | 分隔：", If(sender Is Button1结账方式管理, "结账方式管理", "送货车管理"), String.Join("|", 下拉框.Items.Cast(Of Object)))
            If 列表 = "" Then Return
            下拉框.Items.Clear()
            下拉框.Items.AddRange(列表.Split({"|"c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(项) 项.Trim).Where(Function(项) 项 <> "").ToArray())
            ' 只写编辑的这一列：修改单据时另一个列表没有读进来。
            Dim 列 As String = If(sender Is Button1结账方式管理, "结账方式", "送货车"), 值 As String = String.Join("|", 下拉框.Items.Cast(Of Object)) & "|"
            If SQL执行("update 自定义 set " & 列 & "=@p0", 值) = 0 Then SQL执行("insert into 自定义(" & 列 & ") values(@p0)", 值)
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    ''' <summary>改产品列的显示名称与排序，存进配置的 [列名称] 与 [排序]，下次打开时读回。</summary>
    Private Sub 设置产品列名称及排序ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 设置产品列名称及排序ToolStripMenuItem.Click, LinkLabel1重命名列名称.Click
        Try
            Using 窗口 As New Form With {.Text = "设置产品列名称及排序", .ClientSize = New Size(360, 460), .StartPosition = FormStartPosition.CenterParent, .MinimizeBox = False, .MaximizeBox = False}
                Dim 表 As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .RowHeadersVisible = False}
                表.Columns.Add("列", "列")
                表.Columns.Add("名称", "显示名称")
                表.Columns.Add("排序", "排序")
                表.Columns("列").ReadOnly = True
                For Each 列 As DataGridViewColumn In DataGridView1产品列表.Columns
                    表.Rows.Add(列.Name, 列.HeaderText, 列.DisplayIndex)
                Next
                Dim 确定 As New Button With {.Text = "确定", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
                窗口.Controls.Add(表)
                窗口.Controls.Add(确定)
                窗口.AcceptButton = 确定
                If 窗口.ShowDialog() <> DialogResult.OK Then Return
                For Each 行 As DataGridViewRow In 表.Rows
                    WriteIniValue("列名称", 行.Cells("列").Value, 行.Cells("名称").Value, IniPath)
                    WriteIniValue("排序", 行.Cells("列").Value, 行.Cells("排序").Value, IniPath)
                Next
                重命名列()
                排列产品列()
            End Using
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

End Class
