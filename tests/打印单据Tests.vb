''' <summary>打印单据：开单、选客户与产品、合计、保存、列表、修改已存的单据、表格菜单。</summary>
Public Class 打印单据Tests

    Friend Shared Function 打开单据(Optional ByVal 修改订单id As Integer = 0) As 打印单据
        Dim 窗口 As 打印单据 = Nothing
        界面.运行(Sub()
                    窗口 = New 打印单据 With {.修改 = 修改订单id > 0, .修改订单id = 修改订单id}
                    窗口.Show()
                End Sub)
        Return 窗口
    End Function

    ''' <summary>在下一个模态窗体（选择客户、选择产品）中选 键 那一行并确定。</summary>
    Friend Shared Sub 选中(ByVal 键 As Object)
        界面.对话框处理 = Function(f)
                         Dim 列表 As DataGridView = 界面.找控件(Of DataGridView)(f)
                         界面.等待(Function() 列表.RowCount > 0)
                         列表.CurrentCell = 列表.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value.ToString = 键.ToString).Cells(0)
                         界面.引发(界面.找控件(Of Button)(f), "OnClick", EventArgs.Empty)
                         Return True
                     End Function
    End Sub

    Friend Shared Sub 编辑单元格(ByVal 窗口 As 打印单据, ByVal 行 As Integer, ByVal 列 As String, ByVal 值 As Object)
        Dim 表 As DataGridView = 窗口.DataGridView1产品列表
        表.Rows(行).Cells(列).Value = 值
        表.CurrentCell = 表.Rows(行).Cells(列)
        界面.引发(表, "OnCellEndEdit", New DataGridViewCellEventArgs(表.Columns(列).Index, 行))
    End Sub

    ''' <summary>开一张新单据，选好客户和产品，填数量，给出窗口。</summary>
    Friend Shared Function 填好的单据(ByVal 客户 As Integer, ByVal 产品 As Integer, ByVal 数量 As String) As 打印单据
        Dim 窗口 As 打印单据 = 打开单据()
        界面.运行(Sub()
                    窗口.TextBox1客户id.Text = 客户.ToString
                    界面.引发(窗口.TextBox1客户id, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                    选中(产品)
                    界面.引发(窗口.DataGridView1产品列表, "OnCellDoubleClick", New DataGridViewCellEventArgs(窗口.DataGridView1产品列表.Columns("名称").Index, 0))
                    编辑单元格(窗口, 0, "数量", 数量)
                End Sub)
        Return 窗口
    End Function

    Friend Shared Function 新客户(ByVal 名称 As String) As Integer
        Return 插入返回id("INSERT INTO 客户资料表(客户名称,联系人,手机,送货地址,业务员ID) VALUES('" & 名称 & "','王五','13900000000','南京路8号','0')")
    End Function

    Friend Shared Function 新产品(ByVal 名称 As String, ByVal 单价 As String) As Integer
        Return 插入返回id("INSERT INTO 产品表(产品名称,型号,规格,单位,销售价,色泽) VALUES('" & 名称 & "','X1','10cm','支','" & 单价 & "','黑')")
    End Function

    <Fact>
    Public Sub 工具栏打开新单据_读设置_业务员与结账方式列表_一个空行()
        插入返回id("INSERT INTO 业务员(姓名) VALUES('开单业务员')")
        SQL执行("delete from 自定义")
        SQL执行("insert into 自定义(结账方式,送货车) values('现金|月结|','一号车|')")
        WriteIniValue("公司", "单号前缀", "FH", IniPath)
        Dim 主窗口 As New Form1
        界面.运行(Sub() 界面.引发(主窗口.ToolStripButton2打印单据, "OnClick", EventArgs.Empty))
        Assert.Single(主窗口.Panel1主程序.Controls.OfType(Of 打印单据))
        Assert.NotNull(主窗口.ToolStripButton2打印单据.BackgroundImage)
        Dim 窗口 As 打印单据 = 打开单据()
        Assert.Empty(界面.消息)
        Assert.True(窗口.Enabled)
        Assert.Equal(1, 窗口.DataGridView1产品列表.RowCount)
        Assert.Equal("FH", 窗口.TextBox1单号前缀.Text)
        Assert.Equal({"现金", "月结"}, 窗口.ComboBox1结账方式.Items.Cast(Of String))
        Assert.Contains("开单业务员", 窗口.ComboBox1业务员.Items.Cast(Of DataRowView).Select(Function(r) r("姓名").ToString))
        Assert.Contains(窗口.Panel2自定义字段.Controls.OfType(Of Button), Function(b) b.Tag IsNot Nothing AndAlso b.Tag.ToString = "恢复默认")
    End Sub

    <Fact>
    Public Sub 选客户_从列表选与输入id回车_业务员随客户_没有业务员的客户不选业务员()
        插入返回id("INSERT INTO 业务员(姓名) VALUES('排在前面的业务员')")
        Dim 业务员 As Integer = 插入返回id("INSERT INTO 业务员(姓名) VALUES('随客户业务员')")
        Dim 客户 As Integer = 插入返回id("INSERT INTO 客户资料表(客户名称,联系人,业务员ID,自定义1) VALUES('选来的客户','赵六','" & 业务员 & "','甲')")
        Dim 窗口 As 打印单据 = 打开单据()
        界面.运行(Sub()
                    选中(客户)
                    界面.引发(窗口.PictureBox1选择客户, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal({"选择客户"}, 界面.对话框)
        Assert.Equal("选来的客户", 窗口.TextBox1客户名称.Text)
        Assert.Equal("赵六", 窗口.TextBox1联系人.Text)
        Assert.Equal("随客户业务员", 窗口.ComboBox1业务员.Text)
        界面.运行(Sub()
                    窗口.TextBox1客户id.Text = 新客户("输入的客户").ToString
                    界面.引发(窗口.TextBox1客户id, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                End Sub)
        Assert.Equal("输入的客户", 窗口.TextBox1客户名称.Text)
        Assert.Equal("南京路8号", 窗口.TextBox1送货地址.Text)
        Assert.Empty(界面.消息)
        Assert.Equal(-1, 窗口.ComboBox1业务员.SelectedIndex)
        Assert.Null(窗口.ComboBox1业务员.SelectedValue)
        界面.运行(Sub()
                    窗口.TextBox1客户id.Text = 插入返回id("INSERT INTO 客户资料表(客户名称,送货地址) VALUES('业务员为空的客户','北京路1号')").ToString
                    界面.引发(窗口.TextBox1客户id, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                End Sub)
        Assert.Equal("北京路1号", 窗口.TextBox1送货地址.Text)
        Assert.Empty(界面.消息)
    End Sub

    <Fact>
    Public Sub 选产品填入一行_改数量算金额与合计_运费优惠得优惠后总额()
        Dim 窗口 As 打印单据 = 填好的单据(新客户("合计客户"), 新产品("铅笔", "2.5"), "4")
        Dim 行 As DataGridViewRow = 窗口.DataGridView1产品列表.Rows(0)
        Assert.Equal("铅笔", 行.Cells("名称").Value)
        Assert.Equal("X1", 行.Cells("型号").Value)
        Assert.Equal("黑", 行.Cells("颜色").Value)
        Assert.Equal("10.00", 行.Cells("金额").Value)
        Assert.Equal(2, 窗口.DataGridView1产品列表.RowCount)
        Assert.Equal("4", 窗口.TextBox1统计数量.Text)
        Assert.Equal("10.00", 窗口.TextBox1统计总额.Text)
        界面.运行(Sub()
                    窗口.TextBox1运费.Text = "5"
                    窗口.TextBox1优惠.Text = "1.5"
                End Sub)
        Assert.Equal("13.50", 窗口.TextBox1优惠后总额.Text)
        Dim 字母 As New KeyPressEventArgs("x"c)
        界面.运行(Sub() 界面.引发(窗口.TextBox1运费, "OnKeyPress", 字母))
        Assert.True(字母.Handled)
    End Sub

    <Fact>
    Public Sub 保存_缺客户或产品时提示_写订单与产品行_单号带前缀()
        Dim 空单 As 打印单据 = 打开单据()
        界面.运行(Sub() 界面.引发(空单.Button1保存订单, "OnClick", EventArgs.Empty))
        Assert.Equal({"客户名称必须填写！"}, 界面.消息)
        界面.运行(Sub()
                    空单.TextBox1客户名称.Text = "只有客户"
                    界面.引发(空单.Button1保存订单, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal({"至少必须选择一个产品！"}, 界面.消息)
        Dim 客户 As Integer = 新客户("保存客户")
        Dim 窗口 As 打印单据 = 填好的单据(客户, 新产品("橡皮", "1.2"), "10")
        界面.运行(Sub()
                    窗口.TextBox1单号前缀.Text = "BC"
                    窗口.RichTextBox1自定义字段.Text = "重量=5kg"
                    界面.引发(窗口.Button1保存订单, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal({"保存成功"}, 界面.消息)
        Dim 订单 As DataRow = 查询表("select * from 订单 where 客户id='" & 客户 & "'").Rows(0)
        Assert.StartsWith("BC", 订单("编号").ToString)
        Assert.Equal("12.00", 订单("总额"))
        Assert.Equal("重量=5kg", 订单("自定义"))
        Dim 行 As DataTable = 查询表("select * from 详情 where 费用ID=" & 订单("id"))
        Assert.Equal(1, 行.Rows.Count)
        Assert.Equal("橡皮", 行.Rows(0)("名称"))
        Assert.Equal("10", 行.Rows(0)("数量"))
        Assert.Equal("黑", 行.Rows(0)("备注2"))
        Assert.False(窗口.Button1保存订单.Enabled)
    End Sub

    <Fact>
    Public Sub 同一分钟保存两张单据_单号不同()
        Dim 客户 As Integer = 新客户("单号客户"), 产品 As Integer = 新产品("订书机", "9")
        Dim 单号 As New List(Of String)
        For i As Integer = 1 To 2
            Dim 窗口 As 打印单据 = 填好的单据(客户, 产品, "1")
            界面.运行(Sub() 界面.引发(窗口.Button1保存订单, "OnClick", EventArgs.Empty))
            单号.Add(窗口.TextBox1单号.Text)
        Next
        Assert.NotEqual(单号(0), 单号(1))
    End Sub

    <Fact>
    Public Sub 结账方式与送货车列表_编辑后存进自定义表_新单据读回_修改单据时只写编辑的列表()
        SQL执行("update 自定义 set 送货车='一号车|'")
        Dim 窗口 As 打印单据 = 打开单据(插入返回id("INSERT INTO 订单(编号,客户id) VALUES('LB-1','0')"))
        界面.运行(Sub()
                    界面.对话框处理 = Function(f)
                                     界面.找控件(Of TextBox)(f).Text = "支票|汇款"
                                     f.DialogResult = DialogResult.OK
                                     Return True
                                 End Function
                    界面.引发(窗口.Button1结账方式管理, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal({"支票", "汇款"}, 窗口.ComboBox1结账方式.Items.Cast(Of String))
        Assert.Equal("支票|汇款|", 查询表("select 结账方式 from 自定义").Rows(0)(0))
        Assert.Equal("一号车|", 查询表("select 送货车 from 自定义").Rows(0)(0))
        Assert.Equal({"支票", "汇款"}, 打开单据().ComboBox1结账方式.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub 双击历史订单打开修改_显示所存的单据_保存更新状态()
        Dim 客户 As Integer = 新客户("修改客户")
        Dim 窗口 As 打印单据 = 填好的单据(客户, 新产品("尺子", "3"), "2")
        界面.运行(Sub()
                    窗口.TextBox2合同编号.Text = "HT-9"
                    窗口.DateTimePicker1送货日期.Value = New Date(2026, 3, 7)
                    界面.引发(窗口.Button1保存订单, "OnClick", EventArgs.Empty)
                End Sub)
        Dim id As Integer = CInt(查询表("select id from 订单 where 客户id='" & 客户 & "'").Rows(0)(0))
        Dim 主窗口 As New Form1
        界面.运行(Sub()
                    主窗口.初始化窗口()
                    主窗口.读取订单("id=@p0", id)
                    界面.引发(主窗口.DataGridView1, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0))
                End Sub)
        Dim 打开的 As 打印单据 = 主窗口.Panel1主程序.Controls.OfType(Of 打印单据).Single()
        Assert.True(打开的.修改)
        Assert.Equal(id, 打开的.修改订单id)
        Assert.Same(主窗口, 打开的.F发货单窗体)
        Dim 修改窗口 As 打印单据 = 打开单据(id)
        Assert.Equal("修改客户", 修改窗口.TextBox1客户名称.Text)
        Assert.Equal("HT-9", 修改窗口.TextBox2合同编号.Text)
        Assert.Equal(New Date(2026, 3, 7), 修改窗口.DateTimePicker1送货日期.Value.Date)
        Assert.Equal("尺子", 修改窗口.DataGridView1产品列表.Rows(0).Cells("名称").Value)
        Assert.Equal("6.00", 修改窗口.TextBox1统计总额.Text)
        界面.运行(Sub()
                    修改窗口.F发货单窗体 = 主窗口
                    修改窗口.ComboBox1订单状态.Text = "发货"
                    界面.引发(修改窗口.Button1保存订单, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal({"更新成功"}, 界面.消息)
        Assert.Equal("发货", 查询表("select 状态 from 订单 where id=" & id).Rows(0)(0))
        Assert.Equal("发货", 主窗口.DataGridView1.Rows(0).Cells("Column3单据状态").Value)
    End Sub

    <Fact>
    Public Sub 表格菜单_删行加行_列的显示隐藏存进配置_列名称与排序存进配置()
        Dim 窗口 As 打印单据 = 打开单据()
        界面.运行(Sub()
                    界面.引发(窗口.添加行ToolStripMenuItem, "OnClick", EventArgs.Empty)
                    窗口.DataGridView1产品列表.CurrentCell = 窗口.DataGridView1产品列表.Rows(0).Cells("名称")
                    界面.引发(窗口.删除选中行ToolStripMenuItem, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal(1, 窗口.DataGridView1产品列表.RowCount)
        Dim 菜单 As ToolStripMenuItem = 窗口.显示数据库列ToolStripMenuItem.DropDownItems.OfType(Of ToolStripMenuItem).First(Function(m) m.Name = "重量")
        界面.运行(Sub() 界面.引发(菜单, "OnClick", EventArgs.Empty))
        Assert.False(窗口.DataGridView1产品列表.Columns("重量").Visible)
        Assert.False(打开单据().DataGridView1产品列表.Columns("重量").Visible)
        界面.运行(Sub() 界面.引发(菜单, "OnClick", EventArgs.Empty))
        Assert.True(打开单据().DataGridView1产品列表.Columns("重量").Visible)
        界面.运行(Sub()
                    界面.对话框处理 = Function(f)
                                     Dim 表 As DataGridView = 界面.找控件(Of DataGridView)(f)
                                     Dim 行 = 表.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value.ToString = "型号")
                                     行.Cells(1).Value = "货号"
                                     行.Cells(2).Value = 2
                                     表.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value.ToString = "名称").Cells(2).Value = 9
                                     f.DialogResult = DialogResult.OK
                                     Return True
                                 End Function
                    界面.引发(窗口.设置产品列名称及排序ToolStripMenuItem, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal("货号", 窗口.DataGridView1产品列表.Columns("型号").HeaderText)
        Dim 再开 As 打印单据 = 打开单据()
        Assert.Equal("货号", 再开.DataGridView1产品列表.Columns("型号").HeaderText)
        For Each 单据 As 打印单据 In {窗口, 再开}
            Assert.Equal({2, 9}, {单据.DataGridView1产品列表.Columns("型号").DisplayIndex, 单据.DataGridView1产品列表.Columns("名称").DisplayIndex})
            Assert.All(单据.DataGridView1产品列表.Columns.Cast(Of DataGridViewColumn), Sub(列) Assert.Equal(ReadIniValue("排序", 列.Name, "", IniPath), CStr(列.DisplayIndex)))
        Next
    End Sub

    <Fact>
    Public Sub 提示轮换_单号前缀与计算公式存进配置_关闭()
        Dim 窗口 As 打印单据 = 打开单据()
        Dim 先前 As Boolean = 窗口.Label11提示.Visible
        界面.运行(Sub()
                    界面.引发(窗口, "Timer1提示_Tick", 窗口.Timer1提示, EventArgs.Empty)
                    窗口.TextBox1单号前缀.Text = "QZ"
                    窗口.ComboBox1计算公式.SelectedIndex = 2
                End Sub)
        Assert.NotEqual(先前, 窗口.Label11提示.Visible)
        Assert.Equal("QZ", ReadIniValue("公司", "单号前缀", "", IniPath))
        Assert.Equal(2, 打开单据().ComboBox1计算公式.SelectedIndex)
        WriteIniValue("计算方式", "计算公式", "0", IniPath)
        界面.运行(Sub() 界面.引发(窗口.Button1关闭程序, "OnClick", EventArgs.Empty))
        Assert.False(窗口.Visible)
    End Sub

End Class
