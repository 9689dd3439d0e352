Imports System.IO

''' <summary>客户管理、添加客户分类、批量导入客户。客户管理的列表、分类树和业务员的 SQL 是隐藏文字，所以列表为空。</summary>
Public Class 客户Tests

    Private Shared Function 打开客户管理() As 客户管理
        Dim 窗口 As 客户管理 = Nothing
        界面.运行(Sub()
                    窗口 = New 客户管理
                    窗口.Show()
                End Sub)
        Return 窗口
    End Function

    <Fact>
    Public Sub 工具栏在主程序面板中打开客户管理并标出按钮()
        Dim 主窗口 As New Form1
        界面.运行(Sub() 界面.引发(主窗口.ToolStripButton1客户管理, "OnClick", EventArgs.Empty))
        Dim 窗口 As 客户管理 = 主窗口.Panel1主程序.Controls.OfType(Of 客户管理).Single()
        Assert.False(窗口.TopLevel)
        Assert.NotNull(主窗口.ToolStripButton1客户管理.BackgroundImage)
        Assert.Null(主窗口.ToolStripButton1历史单据.BackgroundImage)
    End Sub

    <Fact>
    Public Sub 添加客户_拼音编码_空名不保存_双击修改()
        Dim 窗口 As 客户管理 = 打开客户管理()
        界面.运行(Sub()
                    窗口.TextBox1客户名称.Text = ""
                    界面.引发(窗口.Button1确定添加, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal({"请输入客户名称！"}, 界面.消息)
        界面.运行(Sub()
                    窗口.TextBox1客户名称.Text = "张三公司"
                    窗口.TextBox1联系人.Text = "张三"
                    窗口.TextBox1地址.Text = "北京路1号"
                    窗口.TextBox1自定义6.Text = "六"
                    窗口.ComboBox1公司类型.Text = "有限公司"
                    界面.引发(窗口.Button1确定添加, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal("客户添加成功！", 界面.消息(0))
        Dim 行 As DataRow = 查询表("select * from 客户资料表 where 客户名称='张三公司'").Rows(0)
        Assert.Equal("ZSGS", 行("拼音编码"))
        Assert.Equal("北京路1号", 行("送货地址"))
        Assert.Equal("六", 行("自定义6"))
        Assert.Equal("有限公司", 行("公司类型"))
        Assert.Equal("", 窗口.TextBox1客户名称.Text)
        界面.运行(Sub()
                    窗口.DataGridView1客户列表.DataSource = Nothing
                    窗口.DataGridView1客户列表.Rows.Add()
                    窗口.DataGridView1客户列表.Rows(0).Cells("Column1客户编号").Value = 行("ID")
                    窗口.DataGridView1客户列表.CurrentCell = 窗口.DataGridView1客户列表.Rows(0).Cells("Column1客户名称")
                    界面.引发(窗口.DataGridView1客户列表, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, 0))
                End Sub)
        Assert.Equal("张三公司", 窗口.TextBox1客户名称.Text)
        Assert.Equal("北京路1号", 窗口.TextBox1地址.Text)
        界面.运行(Sub()
                    窗口.TextBox1联系人.Text = "李四"
                    界面.引发(窗口.Button1确定添加, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal("客户修改成功！", 界面.消息(0))
        Assert.Equal("李四", 查询表("select * from 客户资料表 where ID=" & 行("ID")).Rows(0)("联系人"))
        Assert.Equal(1, 查询表("select * from 客户资料表 where 客户名称='张三公司'").Rows.Count)
    End Sub

    <Fact>
    Public Sub 删除选中客户_确认后删除()
        Dim id As Integer = 插入返回id("INSERT INTO 客户资料表(客户名称) VALUES('待删客户')")
        Dim 窗口 As 客户管理 = 打开客户管理()
        界面.运行(Sub()
                    窗口.DataGridView1客户列表.DataSource = Nothing
                    窗口.DataGridView1客户列表.Rows.Add()
                    窗口.DataGridView1客户列表.Rows(0).Cells("Column1客户编号").Value = id
                    窗口.DataGridView1客户列表.CurrentCell = 窗口.DataGridView1客户列表.Rows(0).Cells("Column1客户名称")
                    界面.引发(窗口.删除选中客户ToolStripMenuItem, "OnClick", EventArgs.Empty)
                End Sub, DialogResult.Yes)
        Assert.Equal("确定删除选中的客户吗？", 界面.消息(0))
        Assert.Equal(0, 查询表("select * from 客户资料表 where ID=" & id).Rows.Count)
    End Sub

    <Fact>
    Public Sub 包含子分类的勾选存进Load读的配置键()
        Dim 窗口 As 客户管理 = 打开客户管理()
        Dim 读回 = Function() ReadIniValue(fYu9Z4pImAiesXcCVE.o44dmqrmX(95702), fYu9Z4pImAiesXcCVE.o44dmqrmX(95718), "", IniPath)
        界面.运行(Sub() 界面.引发(窗口.CheckBox1包含子分类, "OnClick", EventArgs.Empty))
        Assert.Equal(窗口.CheckBox1包含子分类.Checked.ToString, 读回())
        界面.运行(Sub() 界面.引发(窗口.CheckBox1包含子分类, "OnClick", EventArgs.Empty))
        Assert.Equal(窗口.CheckBox1包含子分类.Checked.ToString, 读回())
    End Sub

    <Fact>
    Public Sub 客户分类_不选上级保存为顶级_修改_删除()
        Dim 对话框 As 添加客户分类 = Nothing
        界面.运行(Sub()
                    对话框 = New 添加客户分类
                    对话框.Show()
                    对话框.TextBox1分类名称.Text = "华南"
                    界面.引发(对话框.Button1确定保存, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal({"保存成功"}, 界面.消息)
        Dim 华南 As DataRow = 查询表("select * from All_Type where ClassName='华南'").Rows(0)
        Assert.Equal(0L, 华南("SJid"))
        Dim 上级 As Integer = 插入返回id("INSERT INTO All_Type(ClassName,SJid) VALUES('南方',0)")
        界面.运行(Sub()
                    对话框 = New 添加客户分类 With {.修改 = True, .父id = 上级}
                    对话框.Button1确定保存.Tag = 华南("ID")
                    对话框.Show()
                    对话框.TextBox1分类名称.Text = "华南区"
                    界面.引发(对话框.Button1确定保存, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal({"修改成功"}, 界面.消息)
        Dim 改后 As DataRow = 查询表("select * from All_Type where ID=" & 华南("ID")).Rows(0)
        Assert.Equal("华南区", 改后("ClassName"))
        Assert.Equal(CLng(上级), 改后("SJid"))
        Dim 窗口 As 客户管理 = 打开客户管理()
        界面.运行(Sub()
                    窗口.TreeView1客户分类.Nodes.Add(New TreeNode("华南区") With {.Tag = 华南("ID").ToString})
                    窗口.TreeView1客户分类.SelectedNode = 窗口.TreeView1客户分类.Nodes(0)
                    界面.引发(窗口.删除选中分类ToolStripMenuItem, "OnClick", EventArgs.Empty)
                End Sub, DialogResult.Yes)
        Assert.Equal(0, 查询表("select * from All_Type where ID=" & 华南("ID")).Rows.Count)
    End Sub

    <Fact>
    Public Sub 批量导入客户_读文件_按列导入_跳过重名_标题行设置存进配置_再开时重新读取()
        插入返回id("INSERT INTO 客户资料表(客户名称) VALUES('已有客户')")
        Dim 文件 As String = Path.Combine(Path.GetTempPath(), "导入客户.xlsx")
        Using 簿 As New ClosedXML.Excel.XLWorkbook()
            Dim 表 As ClosedXML.Excel.IXLWorksheet = 簿.AddWorksheet("客户")
            For Each 一行 In {"名称,联系人,电话", "导入客户甲,甲,111", "已有客户,乙,222"}.Select(Function(文字, 号) New With {文字, 号})
                表.Cell(一行.号 + 1, 1).InsertData(一行.文字.Split(","c), True)
            Next
            簿.SaveAs(文件)
        End Using
        Dim 窗口 As Form2_批量导入客户 = Nothing
        Control.CheckForIllegalCrossThreadCalls = True
        Try
            界面.运行(Sub()
                        窗口 = New Form2_批量导入客户
                        窗口.Show()
                        窗口.CheckBox1第一行为标题.Checked = True
                        界面.选择文件 = 文件
                        界面.引发(窗口.Button1选择EXCEL文件, "OnClick", EventArgs.Empty)
                        界面.等待(Function() 窗口.DataGridView2批量导入.RowCount = 2 AndAlso 窗口.ComboBox电话.Items.Count > 1 AndAlso Not 窗口.PictureBox1雷达效果.Visible)
                        Assert.False(窗口.PictureBox1雷达效果.Visible)
                        窗口.ComboBox客户名称.Text = "名称"
                        窗口.ComboBox联系人.Text = "联系人"
                        窗口.ComboBox电话.Text = "电话"
                        窗口.CheckBox1批量导入判断_客户名称.Checked = True
                        界面.引发(窗口.Button1确定开始批量导入, "OnClick", EventArgs.Empty)
                        界面.等待(Function() 窗口.Button1确定开始批量导入.Text = "确定开始批量导入")
                    End Sub)
        Finally
            Control.CheckForIllegalCrossThreadCalls = False
        End Try
        Assert.Equal({"批量导入完成：导入 1 条，跳过重复 1 条。"}, 界面.消息)
        Dim 行 As DataRow = 查询表("select * from 客户资料表 where 客户名称='导入客户甲'").Rows(0)
        Assert.Equal("甲", 行("联系人"))
        Assert.Equal("111", 行("电话"))
        Assert.Equal(1, 查询表("select * from 客户资料表 where 客户名称='已有客户'").Rows.Count)
        界面.运行(Sub()
                    界面.引发(窗口.CheckBox1第一行为标题, "OnClick", EventArgs.Empty)
                    界面.等待(Function() 窗口.DataGridView2批量导入.RowCount = 3)
                End Sub)
        Assert.Equal(3, 窗口.DataGridView2批量导入.RowCount)
        Dim 再开 As Form2_批量导入客户 = Nothing
        界面.运行(Sub()
                    再开 = New Form2_批量导入客户
                    再开.Show()
                End Sub)
        Assert.False(再开.CheckBox1第一行为标题.Checked)
        Assert.True(再开.CheckBox1批量导入判断_客户名称.Checked)
        Assert.Equal(文件, 再开.TextBox1EXCEL文件地址.Text)
        界面.运行(Sub()
                    界面.引发(再开.Button1重新读取, "OnClick", EventArgs.Empty)
                    界面.等待(Function() 再开.DataGridView2批量导入.RowCount = 3)
                End Sub)
        Assert.Equal(3, 再开.DataGridView2批量导入.RowCount)
    End Sub

    <Fact>
    Public Sub 搜索与读取客户_走到隐藏的客户查询处停下()
        Dim 窗口 As 客户管理 = 打开客户管理()
        界面.运行(Sub()
                    窗口.TextBox1关键词.Text = "张"
                    界面.引发(窗口.TextBox1关键词, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                    界面.引发(窗口.Button1读取所有客户, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal(3, 界面.消息.Count)
        Assert.Equal(0, 窗口.DataGridView1客户列表.RowCount)
    End Sub

End Class
