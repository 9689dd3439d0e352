Imports System.IO

''' <summary>公司资料、部门管理、职务：主窗口工具栏打开的三个对话框。</summary>
Public Class 资料Tests

    <Fact>
    Public Sub 工具栏打开公司资料_部门管理_职务对话框()
        Dim 窗口 As New Form1
        界面.运行(Sub()
                    界面.引发(窗口.ToolStripButton1公司资料, "OnClick", EventArgs.Empty)
                    界面.引发(窗口.ToolStripButton1员工管理, "OnClick", EventArgs.Empty)
                    界面.引发(窗口.ToolStripButton1系统设置, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal({"公司资料", "部门管理", "职务"}, 界面.对话框)
    End Sub

    <Fact>
    Public Sub 公司资料_显示_保存16项_商标复制到Temp()
        SQL执行("update companydata set 公司全称='旧公司', 电话='111'")
        Dim 商标 As String = Path.Combine(Path.GetTempPath(), "商标测试.png")
        Call New Bitmap(4, 4).Save(商标)
        Dim 窗口 As 公司资料 = Nothing
        界面.运行(Sub()
                    窗口 = New 公司资料
                    窗口.Show()
                End Sub)
        Assert.Equal("旧公司", 窗口.TextBox1公司全称.Text)
        Assert.Equal("111", 窗口.TextBox1电话.Text)
        界面.选择文件 = 商标
        界面.运行(Sub() 界面.引发(窗口.Button1打开商标, "OnClick", EventArgs.Empty))
        Assert.True(File.Exists(Path.Combine(AppPath, "Temp", "商标测试.png")))
        界面.选择文件 = Path.Combine(AppPath, "Temp", "商标测试.png")
        界面.运行(Sub() 界面.引发(窗口.Button1打开商标, "OnClick", EventArgs.Empty))
        Assert.Empty(界面.消息)
        Assert.True(File.Exists(Path.Combine(AppPath, "Temp", "商标测试.png")))
        窗口.TextBox1公司全称.Text = "新公司's"
        窗口.TextBox1手机.Text = "139"
        界面.运行(Sub() 界面.引发(窗口.Button1确定保存, "OnClick", EventArgs.Empty))
        Assert.Equal({"资料保存成功"}, 界面.消息)
        Dim 行 As DataRow = 查询表("select * from companydata").Rows(0)
        Assert.Equal("新公司's", 行("公司全称"))
        Assert.Equal("139", 行("mobile"))
        Assert.Equal("商标测试.png", 行("公司商标"))
        Assert.False(窗口.Visible)
    End Sub

    <Fact>
    Public Sub 部门管理_添加到所选上级_修改_删除()
        Dim 窗口 As 部门管理 = Nothing
        界面.运行(Sub()
                    窗口 = New 部门管理
                    窗口.Show()
                    窗口.TextBox1部门名称.Text = "销售部"
                    界面.引发(窗口.Button1确定添加, "OnClick", EventArgs.Empty)
                End Sub)
        Dim 销售部 As DataRow = 查询表("select * from bubenzhanghao where 部门名称='销售部'").Rows(0)
        Assert.Equal(0L, 销售部("上级部门"))
        Dim 上级 = 窗口.ComboBox1所属部门.Items.Cast(Of 下拉项目).Single(Function(i) i.文字 = "销售部")
        界面.运行(Sub()
                    窗口.ComboBox1所属部门.SelectedItem = 窗口.ComboBox1所属部门.Items.Cast(Of 下拉项目).Single(Function(i) i.文字 = "销售部")
                    窗口.TextBox1部门名称.Text = "一组"
                    界面.引发(窗口.Button1确定添加, "OnClick", EventArgs.Empty)
                End Sub)
        Dim 一组 As DataRow = 查询表("select * from bubenzhanghao where 部门名称='一组'").Rows(0)
        Assert.Equal(CLng(上级.值), 一组("上级部门"))
        Dim 节点 As TreeNode = 窗口.TreeView1部门列表.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "销售部").Nodes(0)
        Assert.Equal("一组", 节点.Text)
        界面.运行(Sub()
                    窗口.TreeView1部门列表.SelectedNode = 节点
                    界面.引发(窗口.修改分类ToolStripMenuItem, "OnClick", EventArgs.Empty)
                    窗口.TextBox1部门名称.Text = "二组"
                    界面.引发(窗口.Button1确定添加, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal("二组", 查询表("select * from bubenzhanghao where id=" & 一组("id")).Rows(0)("部门名称"))
        界面.运行(Sub()
                    窗口.TreeView1部门列表.SelectedNode = 窗口.TreeView1部门列表.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "销售部").Nodes(0)
                    界面.引发(窗口.删除分类ToolStripMenuItem, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal(0, 查询表("select * from bubenzhanghao where id=" & 一组("id")).Rows.Count)
        Assert.Equal({"删除成功"}, 界面.消息)
        Assert.Empty(窗口.TreeView1部门列表.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "销售部").Nodes)
    End Sub

    <Fact>
    Public Sub 职务_添加_空名与重名给提示_删除()
        SQL执行("delete from tb_zhiWu")
        Dim 窗口 As 职务 = Nothing
        界面.运行(Sub()
                    窗口 = New 职务
                    窗口.Show()
                    窗口.TextBox1职务名称.Text = "经理"
                    界面.引发(窗口.Button1确定添加, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Empty(界面.消息)
        Assert.Equal(1, 窗口.DataGridView1.Rows.Count)
        Assert.Equal("经理", 窗口.DataGridView1.Rows(0).Cells("职务名称").Value)
        界面.运行(Sub()
                    窗口.TextBox1职务名称.Text = "经理"
                    界面.引发(窗口.Button1确定添加, "OnClick", EventArgs.Empty)
                    窗口.TextBox1职务名称.Text = " "
                    界面.引发(窗口.Button1确定添加, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal({"职务已经存在,不能重复添加！", "请输入职务名称！"}, 界面.消息)
        界面.运行(Sub() 界面.引发(窗口.删除选中职务ToolStripMenuItem, "OnClick", EventArgs.Empty))
        Assert.Empty(界面.消息)
        Assert.Equal(0, 查询表("select * from tb_zhiWu").Rows.Count)
    End Sub

End Class
