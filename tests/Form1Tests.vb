Public Class Form1Tests

    ''' <summary>存一张订单（列同 打印单据 的保存），给出它的 id。</summary>
    Friend Shared Function 存订单(ByVal 单号 As String, Optional ByVal 状态 As String = "开单", Optional ByVal 制表日期 As String = Nothing,
                              Optional ByVal 客户id As Integer = 0, Optional ByVal 业务员id As Integer = 0, Optional ByVal 备注 As String = "") As Integer
        Return 插入返回id("INSERT INTO 订单(编号,状态,制表日期,送货日期,客户id,物流,总额,备注) VALUES('" & 单号 & "','" & 状态 & "','" &
                       If(制表日期, Now.ToString("yyyy-MM-dd")) & "','2026年12月15','" & 客户id & "','" & 业务员id & "','128.5','" & 备注 & "')")
    End Function

    Friend Shared Function 列表单号(ByVal 窗口 As Form1) As List(Of String)
        Return 窗口.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("Column1单号").Value)).ToList()
    End Function

    <Fact>
    Public Sub 主窗口列出默认时间的订单_含客户与业务员()
        Dim 客户 As Integer = 插入返回id("INSERT INTO 客户资料表(客户名称,联系人,手机) VALUES('列表客户','张三','13800000000')")
        Dim 业务员 As Integer = 插入返回id("INSERT INTO 业务员(姓名) VALUES('李四')")
        存订单("L-新", 客户id:=客户, 业务员id:=业务员)
        存订单("L-旧", 制表日期:="2020-01-01")
        Dim 窗口 As Form1 = Nothing
        界面.运行(Sub()
                    窗口 = New Form1
                    窗口.初始化窗口()
                End Sub)
        Dim 单号 = 列表单号(窗口)
        Assert.Contains("L-新", 单号)
        Assert.DoesNotContain("L-旧", 单号)
        Dim 行 = 窗口.DataGridView1.Rows(单号.IndexOf("L-新"))
        Assert.Equal("列表客户", 行.Cells("Column1客户名称").Value)
        Assert.Equal("李四", 行.Cells("Column4业务员").Value)
        Assert.Equal("13800000000", 行.Cells("Column1手机").Value)
        Assert.Equal(128.5, CDbl(行.Cells("Column1合计金额").Value))
        Assert.Empty(界面.消息)
    End Sub

    Private Shared Function 新窗口() As Form1
        Dim 窗口 As Form1 = Nothing
        界面.运行(Sub()
                    窗口 = New Form1
                    窗口.初始化窗口()
                End Sub)
        Return 窗口
    End Function

    <Fact>
    Public Sub 分页_每页88行_越界与空输入给出提示()
        Dim 标记 As String = "分页" & Now.Ticks
        For i As Integer = 1 To 100
            存订单("P-" & i, 备注:=标记)
        Next
        Dim 窗口 As Form1 = 新窗口()
        界面.运行(Sub() 窗口.读取订单("comment=@p0", 标记))
        Assert.Equal(88, 窗口.DataGridView1.Rows.Count)
        界面.运行(Sub() 界面.引发(窗口.Button1下一页, "OnClick", EventArgs.Empty))
        Assert.Equal(12, 窗口.DataGridView1.Rows.Count)
        界面.运行(Sub() 界面.引发(窗口.Button1下一页, "OnClick", EventArgs.Empty))
        Assert.Equal({"已经是最后一页！"}, 界面.消息)
        界面.运行(Sub() 界面.引发(窗口.Button1头页, "OnClick", EventArgs.Empty))
        Assert.Equal(88, 窗口.DataGridView1.Rows.Count)
        窗口.TextBox1跳转.Text = ""
        界面.运行(Sub() 界面.引发(窗口.Button1跳转, "OnClick", EventArgs.Empty))
        Assert.Equal({"请输入要跳转到的页码！"}, 界面.消息)
        窗口.TextBox1跳转.Text = "5"
        界面.运行(Sub() 界面.引发(窗口.Button1跳转, "OnClick", EventArgs.Empty))
        Assert.Equal({"已经是尾页！"}, 界面.消息)
        窗口.TextBox1跳转.Text = "2"
        界面.运行(Sub() 界面.引发(窗口.Button1跳转, "OnClick", EventArgs.Empty))
        Assert.Equal(12, 窗口.DataGridView1.Rows.Count)
    End Sub

    <Fact>
    Public Sub 按状态与时间筛选订单()
        存订单("S-付款", 状态:="付款")
        存订单("S-发货", 状态:="发货")
        存订单("S-去年", 制表日期:=Now.AddYears(-1).ToString("yyyy-MM-dd"))
        Dim 窗口 As Form1 = 新窗口()
        界面.运行(Sub() 界面.引发(窗口.Button1历史_单据状态_收款, "OnClick", EventArgs.Empty))
        Assert.Contains("S-付款", 列表单号(窗口))
        Assert.DoesNotContain("S-发货", 列表单号(窗口))
        界面.运行(Sub() 界面.引发(窗口.Button1历史_单据状态_签回, "OnClick", EventArgs.Empty))
        Assert.Contains("S-发货", 列表单号(窗口))
        Assert.DoesNotContain("S-付款", 列表单号(窗口))
        界面.运行(Sub() 界面.引发(窗口.Button1历史_单据状态_今天打印单据, "OnClick", EventArgs.Empty))
        Assert.Contains("S-付款", 列表单号(窗口))
        Assert.DoesNotContain("S-去年", 列表单号(窗口))
        界面.运行(Sub() 界面.引发(窗口.Button1历史_单据状态_昨天打印单据, "OnClick", EventArgs.Empty))
        Assert.Contains("S-去年", 列表单号(窗口))
        Assert.DoesNotContain("S-付款", 列表单号(窗口))
    End Sub

    <Fact>
    Public Sub 按单号搜索_回车也搜索()
        存订单("Q-找我-1")
        存订单("Q-别的")
        Dim 窗口 As Form1 = 新窗口()
        窗口.TextBox1搜索单号.Text = "找我"
        界面.运行(Sub() 界面.引发(窗口.TextBox1搜索单号, "OnKeyPress", New KeyPressEventArgs(ChrW(13))))
        Assert.Equal({"Q-找我-1"}, 列表单号(窗口))
    End Sub

    <Fact>
    Public Sub 业务员与客户列表_选中后列出其订单_查找客户()
        Dim 客户 As Integer = 插入返回id("INSERT INTO 客户资料表(客户名称) VALUES('树客户甲')")
        插入返回id("INSERT INTO 客户资料表(客户名称) VALUES('树客户乙')")
        Dim 业务员 As Integer = 插入返回id("INSERT INTO 业务员(姓名) VALUES('树业务员')")
        存订单("T-客户", 客户id:=客户)
        存订单("T-业务员", 业务员id:=业务员)
        Dim 窗口 As Form1 = 新窗口()
        界面.运行(Sub() 界面.引发(窗口.TreeView1历史单据_业务员列表, "OnAfterSelect", New TreeViewEventArgs(窗口.TreeView1历史单据_业务员列表.Nodes(业务员.ToString))))
        Assert.Equal({"T-业务员"}, 列表单号(窗口))
        界面.运行(Sub() 界面.引发(窗口.TreeView1历史单据_客户列表, "OnAfterSelect", New TreeViewEventArgs(窗口.TreeView1历史单据_客户列表.Nodes(客户.ToString))))
        Assert.Equal({"T-客户"}, 列表单号(窗口))
        窗口.TextBox1查找客户.Text = "树客户乙"
        界面.运行(Sub() 界面.引发(窗口.Button1查找客户, "OnClick", EventArgs.Empty))
        Assert.Equal({"树客户乙"}, 窗口.TreeView1历史单据_客户列表.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
    End Sub

    <Fact>
    Public Sub 删除选中订单_确认后删除订单与产品行_取消则保留()
        Dim id As Integer = 存订单("D-删")
        SQL执行("INSERT INTO 详情(费用ID,名称) VALUES(" & id & ",'产品')")
        Dim 窗口 As Form1 = 新窗口()
        界面.运行(Sub() 窗口.读取订单("id=@p0", id))
        界面.运行(Sub() 界面.引发(窗口.删除选中订单ToolStripMenuItem, "OnClick", EventArgs.Empty), DialogResult.No)
        Assert.Equal(1, 查询表("select * from 订单 where id=" & id).Rows.Count)
        界面.运行(Sub() 界面.引发(窗口.删除选中订单ToolStripMenuItem, "OnClick", EventArgs.Empty), DialogResult.Yes)
        Assert.Equal(0, 查询表("select * from 订单 where id=" & id).Rows.Count)
        Assert.Equal(0, 查询表("select * from 详情 where 费用ID=" & id).Rows.Count)
        Assert.Empty(列表单号(窗口))
    End Sub

    <Fact>
    Public Sub 复制表格内容到剪贴板()
        Dim id As Integer = 存订单("C-复制")
        Dim 窗口 As Form1 = 新窗口()
        Dim 剪贴板 As String = ""
        界面.运行(Sub()
                    窗口.读取订单("id=@p0", id)
                    界面.引发(窗口.删除选中订单ToolStripMenuItem1, "OnClick", EventArgs.Empty)
                    剪贴板 = Clipboard.GetText()
                End Sub)
        Assert.Contains("C-复制", 剪贴板)
    End Sub

    <Fact>
    Public Sub 折叠按钮收起与展开左边栏_改变大小只移动按钮()
        Dim 窗口 As Form1 = 新窗口()
        Dim 按钮 As Button = 窗口.Panel1主程序.Controls.OfType(Of Button).Single()
        界面.运行(Sub() 界面.引发(按钮, "OnClick", EventArgs.Empty))
        Assert.Equal(窗口.SplitContainer1.Panel1MinSize, 窗口.SplitContainer1.SplitterDistance)
        界面.运行(Sub() 窗口.Width += 100)
        Assert.Equal(窗口.SplitContainer1.Panel1MinSize, 窗口.SplitContainer1.SplitterDistance)
        界面.运行(Sub() 界面.引发(按钮, "OnClick", EventArgs.Empty))
        Assert.Equal(180, 窗口.SplitContainer1.SplitterDistance)
        Assert.Empty(界面.消息)
    End Sub

    ''' <summary>数 Load 的次数而不引发 Load 事件：主窗口的 Load 跑注册检查，托盘的测试从检查之后开始。</summary>
    Private Class 数Load的主窗口
        Inherits Form1
        Public 次数 As Integer
        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            次数 += 1
        End Sub
    End Class

    ' libX11：测试替窗口管理器做最小化和恢复里它那一半（Xvfb 里没有窗口管理器）。
    Private Declare Function XOpenDisplay Lib "libX11" (ByVal 名称 As IntPtr) As IntPtr
    Private Declare Function XCloseDisplay Lib "libX11" (ByVal 显示 As IntPtr) As Integer
    Private Declare Function XInternAtom Lib "libX11" (ByVal 显示 As IntPtr, ByVal 名称 As String, ByVal 仅已有 As Boolean) As IntPtr
    Private Declare Function XQueryTree Lib "libX11" (ByVal 显示 As IntPtr, ByVal 窗口 As IntPtr, ByRef 根 As IntPtr, ByRef 父 As IntPtr, ByRef 子 As IntPtr, ByRef 个数 As Integer) As Integer
    Private Declare Function XChangeProperty Lib "libX11" (ByVal 显示 As IntPtr, ByVal 窗口 As IntPtr, ByVal 属性 As IntPtr, ByVal 类型 As IntPtr, ByVal 格式 As Integer, ByVal 方式 As Integer, ByVal 数据() As IntPtr, ByVal 个数 As Integer) As Integer
    Private Declare Function XUnmapWindow Lib "libX11" (ByVal 显示 As IntPtr, ByVal 窗口 As IntPtr) As Integer
    Private Declare Function XSync Lib "libX11" (ByVal 显示 As IntPtr, ByVal 丢弃 As Boolean) As Integer

    ''' <summary>像窗口管理器那样给窗体的顶层 X 窗口标上或去掉 _NET_WM_STATE_HIDDEN；标上时取消映射。</summary>
    Private Shared Sub 窗口管理器标记隐藏(ByVal 窗体 As Form, ByVal 隐藏 As Boolean)
        Dim 显示 As IntPtr = XOpenDisplay(IntPtr.Zero)
        Dim 根, 顶层, 子 As IntPtr, 个数 As Integer
        XQueryTree(显示, 窗体.Handle, 根, 顶层, 子, 个数)
        Dim 状态() As IntPtr = If(隐藏, {XInternAtom(显示, "_NET_WM_STATE_HIDDEN", False)}, {})
        XChangeProperty(显示, 顶层, XInternAtom(显示, "_NET_WM_STATE", False), New IntPtr(4), 32, 0, 状态, 状态.Length)
        If 隐藏 Then XUnmapWindow(显示, 顶层)
        XSync(显示, False)
        XCloseDisplay(显示)
    End Sub

    <Fact>
    Public Sub 最小化时藏到托盘_点托盘图标恢复_Load只运行一次()
        Dim 窗口 As New 数Load的主窗口
        界面.运行(Sub()
                    窗口.初始化窗口()
                    窗口.Show()
                    窗口管理器标记隐藏(窗口, True)
                    界面.等待(Function() Not 窗口.Visible)
                End Sub)
        Assert.False(窗口.Visible)
        界面.运行(Sub()
                    界面.引发(窗口.NotifyIcon1, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                    窗口管理器标记隐藏(窗口, False)
                    界面.等待(Function() 窗口.WindowState = FormWindowState.Normal)
                End Sub)
        Assert.True(窗口.Visible)
        Assert.Equal(FormWindowState.Normal, 窗口.WindowState)
        Assert.Equal(1, 窗口.次数)
        界面.运行(Sub() 窗口.Close())
    End Sub

    <Fact>
    Public Sub 帮助菜单_教程论坛在使用教程窗口打开_关于显示版本_公告()
        Dim 窗口 As Form1 = 新窗口()
        Dim 教程窗口 As New List(Of String)
        界面.运行(Sub()
                    界面.引发(窗口.交流论坛bbszj500comToolStripMenuItem, "OnClick", EventArgs.Empty)
                    界面.引发(窗口.使用教程ToolStripMenuItem, "OnClick", EventArgs.Empty)
                    教程窗口.AddRange(Application.OpenForms.OfType(Of 使用教程).Select(Function(f) f.Text))
                    For Each f In Application.OpenForms.OfType(Of 使用教程).ToList() : f.Close() : Next
                End Sub)
        Assert.Equal(2, 教程窗口.Count)
        界面.运行(Sub()
                    界面.引发(窗口.关于程序ToolStripMenuItem, "OnClick", EventArgs.Empty)
                    界面.引发(窗口.ToolStripStatusLabel1公告, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal(2, 界面.消息.Count)
        Assert.Contains("v1.21", 界面.消息(0))
        Assert.Equal(NoticeText, 界面.消息(1))
    End Sub

    <Fact>
    Public Sub 程序注册_没有授权服务器时注册失败_状态不变()
        Dim 窗口 As Form1 = 新窗口()
        界面.运行(Sub() 界面.引发(窗口.输入注册码ToolStripMenuItem, "OnClick", EventArgs.Empty))
        Assert.Equal({"程序注册"}, 界面.对话框)
        Dim 注册 As 程序注册 = Nothing
        界面.运行(Sub()
                    注册 = New 程序注册
                    注册.TextBox1注册码.Text = "ABC-123"
                    界面.引发(注册.Button1注册, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal(MachineCode, 注册.TextBox1机器码.Text)
        Assert.Single(界面.消息)
        Assert.Contains("注册失败", 界面.消息(0))
        Assert.False(IsRegistered)
        Dim 剪贴板 As String = ""
        界面.运行(Sub()
                    界面.引发(窗口.ToolStripStatusLabel1硬盘号, "OnClick", EventArgs.Empty)
                    剪贴板 = Clipboard.GetText()
                End Sub)
        Assert.Equal({MachineCode}, 界面.消息)
        Assert.Equal(MachineCode, 剪贴板)
    End Sub

End Class
