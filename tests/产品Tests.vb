Imports System.IO

''' <summary>产品管理、添加产品分类（经分类服务器替身）、产品属性、批量导入产品。产品列表、分类树的 SQL 是隐藏文字。</summary>
Public Class 产品Tests

    Private Shared Function 打开产品管理() As 产品管理
        Dim 窗口 As 产品管理 = Nothing
        界面.运行(Sub()
                    窗口 = New 产品管理
                    窗口.Show()
                End Sub)
        Return 窗口
    End Function

    Private Shared Sub 选中产品(ByVal 窗口 As 产品管理, ByVal 索引 As Integer)
        窗口.DataGridView1产品列表.Rows.Clear()
        窗口.DataGridView1产品列表.Rows.Add()
        窗口.DataGridView1产品列表.Rows(0).Cells("Column1产品编号").Value = 索引
        窗口.DataGridView1产品列表.CurrentCell = 窗口.DataGridView1产品列表.Rows(0).Cells("Column1产品名称")
    End Sub

    <Fact>
    Public Sub 打开时按保存的设置显示图片列_勾选后存回()
        Dim 主窗口 As New Form1
        界面.运行(Sub() 界面.引发(主窗口.ToolStripButton1产品管理, "OnClick", EventArgs.Empty))
        Assert.Single(主窗口.Panel1主程序.Controls.OfType(Of 产品管理))
        WriteIniValue("系统配置", "所有信息", "False", IniPath)
        Dim 窗口 As 产品管理 = 打开产品管理()
        Assert.False(窗口.DataGridView1产品列表.Columns("Column1产品图片").Visible)
        Assert.False(窗口.CheckBox1显示产品图片.Checked)
        界面.运行(Sub() 界面.引发(窗口.CheckBox1显示产品图片, "OnClick", EventArgs.Empty))
        Assert.True(窗口.DataGridView1产品列表.Columns("Column1产品图片").Visible)
        Assert.Equal("True", ReadIniValue("系统配置", "所有信息", "", IniPath))
        Assert.True(打开产品管理().CheckBox1显示产品图片.Checked)
    End Sub

    <Fact>
    Public Sub 添加产品_材质包装方式各归其列_属性列表只添不删_双击修改_重置后保存为新产品()
        SQL执行("delete from 产品属性 where 属性='产地'")
        SQL执行("insert into 产品属性(属性,内容) values('产地','温州|深圳')")
        Dim 图片 As String = Path.Combine(Path.GetTempPath(), "产品图.png")
        Call New Bitmap(4, 4).Save(图片)
        Dim 窗口 As 产品管理 = 打开产品管理()
        界面.选择文件 = 图片
        界面.运行(Sub()
                    界面.引发(窗口.Button1打开图片, "OnClick", EventArgs.Empty)
                    窗口.TextBox1产品名称.Text = "钢管"
                    窗口.TextBox1材质.Text = "不锈钢"
                    窗口.TextBox1包装方式.Text = "捆"
                    窗口.ComboBox3产地.Text = "广州"
                    窗口.TextBox1销售价.Text = "12.5"
                    界面.引发(窗口.Button1确定添加, "OnClick", EventArgs.Empty)
                End Sub)
        Dim 行 As DataRow = 查询表("select * from 产品表 where 产品名称='钢管'").Rows(0)
        Assert.Equal("不锈钢", 行("材质"))
        Assert.Equal("捆", 行("包装方式"))
        Assert.Equal("GG", 行("拼音编码"))
        Assert.Equal("产品图.png", 行("产品图片"))
        Assert.True(File.Exists(Path.Combine(AppPath, "图片", "产品图.png")))
        Assert.Equal("温州|深圳|广州|", 查询表("select 内容 from 产品属性 where 属性='产地'").Rows(0)(0))
        界面.运行(Sub()
                    选中产品(窗口, CInt(行("索引")))
                    界面.引发(窗口.DataGridView1产品列表, "OnCellDoubleClick", New DataGridViewCellEventArgs(6, 0))
                End Sub)
        Assert.Equal("钢管", 窗口.TextBox1产品名称.Text)
        Assert.Equal("不锈钢", 窗口.TextBox1材质.Text)
        界面.运行(Sub()
                    窗口.TextBox1材质.Text = "铁"
                    界面.引发(窗口.Button1确定添加, "OnClick", EventArgs.Empty)
                End Sub)
        Dim 改后 As DataRow = 查询表("select * from 产品表 where 索引=" & 行("索引")).Rows(0)
        Assert.Equal("铁", 改后("材质"))
        Assert.Equal("False", 改后("是否系列"))
        界面.运行(Sub()
                    选中产品(窗口, CInt(行("索引")))
                    界面.引发(窗口.DataGridView1产品列表, "OnCellDoubleClick", New DataGridViewCellEventArgs(6, 0))
                    界面.引发(窗口.Button1重置表单, "OnClick", EventArgs.Empty)
                    窗口.TextBox1产品名称.Text = "铜管"
                    界面.引发(窗口.Button1确定添加, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal(1, 查询表("select * from 产品表 where 产品名称='钢管'").Rows.Count)
        Assert.Equal(1, 查询表("select * from 产品表 where 产品名称='铜管'").Rows.Count)
    End Sub

    <Fact>
    Public Sub 价格框只收数字()
        Dim 窗口 As 产品管理 = 打开产品管理()
        For Each 框 In {窗口.TextBox1成本价, 窗口.TextBox1销售价, 窗口.TextBox1销售价2}
            Dim 字母 As New KeyPressEventArgs("a"c), 数字 As New KeyPressEventArgs("5"c)
            界面.运行(Sub()
                        界面.引发(框, "OnKeyPress", 字母)
                        界面.引发(框, "OnKeyPress", 数字)
                    End Sub)
            Assert.True(字母.Handled)
            Assert.False(数字.Handled)
        Next
    End Sub

    <Fact>
    Public Sub 删除选中产品与清空所有产品_都要确认()
        Dim 一 As Integer = 插入返回id("INSERT INTO 产品表(产品名称) VALUES('待删产品')")
        Dim 窗口 As 产品管理 = 打开产品管理()
        界面.运行(Sub()
                    选中产品(窗口, 一)
                    界面.引发(窗口.删除选中产品ToolStripMenuItem, "OnClick", EventArgs.Empty)
                End Sub, DialogResult.Yes)
        Assert.Equal(0, 查询表("select * from 产品表 where 索引=" & 一).Rows.Count)
        插入返回id("INSERT INTO 产品表(产品名称) VALUES('留下')")
        界面.运行(Sub() 界面.引发(窗口.清空所有产品ToolStripMenuItem, "OnClick", EventArgs.Empty), DialogResult.No)
        Assert.NotEqual(0, 查询表("select * from 产品表").Rows.Count)
        界面.运行(Sub() 界面.引发(窗口.清空所有产品ToolStripMenuItem, "OnClick", EventArgs.Empty), DialogResult.Yes)
        Assert.Equal(0, 查询表("select * from 产品表").Rows.Count)
    End Sub

    <Fact>
    Public Sub 包含子分类的勾选存进配置_下次打开读回()
        WriteIniValue("系统配置", "搜索包含子分类", "False", IniPath)
        Dim 窗口 As 产品管理 = 打开产品管理()
        界面.运行(Sub() 界面.引发(窗口.CheckBox1包含子分类, "OnClick", EventArgs.Empty))
        Assert.True(打开产品管理().CheckBox1包含子分类.Checked)
    End Sub

    <Fact>
    Public Sub 产品分类经分类服务器添加修改_删除()
        Dim 地址 As String = "http://127.0.0.1:" & New Random().Next(20000, 40000) & "/"
        WriteIniValue("产品分类服务器", "地址", 地址, IniPath)
        Dim 服务 As New 产品分类服务(地址, 数据库文件)
        服务.启动()
        Try
            Dim 对话框 As 添加产品分类 = Nothing
            界面.运行(Sub()
                        对话框 = New 添加产品分类
                        对话框.Show()
                        对话框.TextBox1分类名称.Text = "五金"
                        界面.引发(对话框.Button1确定保存, "OnClick", EventArgs.Empty)
                    End Sub)
            Assert.Equal({"添加成功"}, 界面.消息)
            Dim 五金 As DataRow = 查询表("select * from 分类 where ClassName='五金'").Rows(0)
            Assert.Equal(0L, 五金("SJid"))
            Assert.Contains("五金", 对话框.ComboBox1所属分类.Items.Cast(Of 下拉项目).Select(Function(i) i.文字))
            界面.运行(Sub()
                        对话框 = New 添加产品分类 With {.修改 = True, .父id = 0}
                        对话框.Button1确定保存.Tag = 五金("ID")
                        对话框.Show()
                        对话框.TextBox1分类名称.Text = "五金&工具"
                        界面.引发(对话框.Button1确定保存, "OnClick", EventArgs.Empty)
                    End Sub)
            Assert.Equal({"修改成功"}, 界面.消息)
            Assert.Equal("五金&工具", 查询表("select * from 分类 where ID=" & 五金("ID")).Rows(0)("ClassName"))
        Finally
            服务.停止()
        End Try
        Dim 窗口 As 产品管理 = 打开产品管理()
        界面.运行(Sub()
                    窗口.TreeView1产品分类.Nodes.Add(New TreeNode("五金&工具") With {.Tag = 查询表("select ID from 分类 where ClassName='五金&工具'").Rows(0)(0).ToString})
                    窗口.TreeView1产品分类.SelectedNode = 窗口.TreeView1产品分类.Nodes(0)
                    界面.引发(窗口.删除选中分类ToolStripMenuItem, "OnClick", EventArgs.Empty)
                End Sub, DialogResult.Yes)
        Assert.Equal(0, 查询表("select * from 分类 where ClassName='五金&工具'").Rows.Count)
    End Sub

    <Fact>
    Public Sub 产品属性_编辑竖线列表_没有时插入_按钮刷新下拉框()
        SQL执行("delete from 产品属性 where 属性='色泽'")
        Dim 对话框 As Form2_产品属性 = Nothing
        界面.运行(Sub()
                    对话框 = New Form2_产品属性 With {.修改属性 = "色泽"}
                    对话框.Show()
                    For Each 值 In {"红", "蓝", "红"}
                        对话框.TextBox1新值.Text = 值
                        界面.引发(对话框.Button1添加, "OnClick", EventArgs.Empty)
                    Next
                    界面.引发(对话框.Button1确定保存, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal("红|蓝", 查询表("select 内容 from 产品属性 where 属性='色泽'").Rows(0)(0))
        Dim 窗口 As 产品管理 = 打开产品管理()
        界面.运行(Sub() 界面.引发(窗口.Button1色泽管理, "OnClick", EventArgs.Empty))
        Assert.Equal({"Form2_产品属性"}, 界面.对话框)
        Assert.Equal({"红", "蓝"}, 窗口.ComboBox2色泽.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub 批量导入产品_按列导入_跳过重复条码_完成后以OK关闭()
        插入返回id("INSERT INTO 产品表(产品名称,条码) VALUES('旧产品','690')")
        SQL执行("delete from 产品属性")
        Dim 文件 As String = Path.Combine(Path.GetTempPath(), "导入产品.csv")
        File.WriteAllText(文件, "名称,计量,条码" & vbCrLf & "螺丝,个,691" & vbCrLf & "重复,盒,690" & vbCrLf, Text.Encoding.UTF8)
        Dim 窗口 As Form2_批量导入产品 = Nothing
        Control.CheckForIllegalCrossThreadCalls = True
        Try
            界面.运行(Sub()
                        窗口 = New Form2_批量导入产品
                        窗口.Show()
                        窗口.CheckBox1第一行为标题.Checked = True
                        窗口.CheckBox1批量导入判断_条码.Checked = True
                        窗口.TextBox1产品图片前缀.Text = "p_"
                        界面.选择文件 = 文件
                        界面.引发(窗口.Button1选择EXCEL文件, "OnClick", EventArgs.Empty)
                        界面.等待(Function() 窗口.DataGridView2批量导入.RowCount = 2 AndAlso 窗口.ComboBox条码.Items.Count > 1)
                        窗口.ComboBox产品名称.Text = "名称"
                        窗口.ComboBox单位.Text = "N:计量"
                        窗口.ComboBox条码.Text = "条码"
                        窗口.ComboBox1产品图片地址.Text = "条码"
                        界面.引发(窗口.Button1确定开始批量导入, "OnClick", EventArgs.Empty)
                        界面.等待(Function() 窗口.DialogResult = DialogResult.OK)
                    End Sub)
        Finally
            Control.CheckForIllegalCrossThreadCalls = False
        End Try
        Assert.Equal({"批量导入完成：导入 1 条，跳过重复 1 条。"}, 界面.消息)
        Assert.Equal(DialogResult.OK, 窗口.DialogResult)
        Assert.Contains("-自动选择1-", 窗口.ComboBox供应商.Items.Cast(Of Object).Select(Function(项) 项.ToString))
        Dim 行 As DataRow = 查询表("select * from 产品表 where 产品名称='螺丝'").Rows(0)
        Assert.Equal("个", 行("单位"))
        Assert.Equal("LS", 行("拼音编码"))
        Assert.Equal("p_691", 行("产品图片"))
        Assert.Equal("无分类", 行("所属分类"))
        Assert.Equal(0, 查询表("select * from 产品表 where 产品名称='重复'").Rows.Count)
    End Sub

    <Fact>
    Public Sub 搜索与读取产品_走到隐藏的产品查询处停下()
        Dim 窗口 As 产品管理 = 打开产品管理()
        界面.运行(Sub()
                    窗口.TextBox1关键词.Text = "钢"
                    界面.引发(窗口.TextBox1关键词, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                    界面.引发(窗口.Button1读取所有产品, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal(3, 界面.消息.Count)
        Assert.Equal(0, 窗口.DataGridView1产品列表.RowCount)
    End Sub

End Class
