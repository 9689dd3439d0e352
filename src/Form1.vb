' Main window of an order-printing application. On load it fills a salesperson tree and a customer
' tree, then lists the orders of the last three months in a grid. Selecting a tree node, pressing
' a status or date button, or searching by order number each pass a SQL condition (with an
' optional @p0 value) to 读取订单. 调用合计 then copies 读取的订单表 into 数据表 and calls 读取 to refill the paged
' grid. Toolbar buttons either embed a module form inside Panel1主程序, reusing one already embedded
' where the code looks for it, or open a settings window as a modal dialog.
Imports System.Windows.Forms

Imports System.Web
Imports System.Drawing.Printing
Imports System.Data.OleDb

Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports Microsoft.Win32


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run before anything else uses the control fields, because until
    ''' then every one of them is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' MyBase.Dispose runs in Finally so the form's own window handles are released even if
        ' disposing the designer components throws.
        Try
            ' The components container stays Nothing until designer code creates it. It is
            ' disposed only on an explicit Dispose call, not from the finalizer, because other
            ' managed objects may already be gone by then.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These controls are declared WithEvents so that Handles clauses in the class can bind to
    ''' them. Assigning a different control to one of these fields moves those handlers to the new
    ''' control.
    ''' </summary>
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    ''' <summary>
    ''' Panel1主程序 receives 折叠按钮 and every embedded module form as child controls, so bringing a
    ''' child to the front is how the visible module is switched.
    ''' </summary>
    Friend WithEvents Panel1主程序 As System.Windows.Forms.Panel
    Friend WithEvents ToolStripButton1历史单据 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2打印单据 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1客户管理 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1系统设置 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1员工管理 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripButton1产品管理 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1公司资料 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1模板设置 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabControl1历史单据 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1业务员 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2客户订单 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage1单据状态 As System.Windows.Forms.TabPage
    Friend WithEvents TreeView1历史单据_业务员列表 As System.Windows.Forms.TreeView
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TreeView1历史单据_客户列表 As System.Windows.Forms.TreeView
    Friend WithEvents Button1查找客户 As System.Windows.Forms.Button
    Friend WithEvents TextBox1查找客户 As System.Windows.Forms.TextBox
    Friend WithEvents Button1历史_单据状态_收款 As System.Windows.Forms.Button
    Friend WithEvents Button1历史_单据状态_签回 As System.Windows.Forms.Button
    Friend WithEvents Button1历史_单据状态_作废 As System.Windows.Forms.Button
    Friend WithEvents Button1历史_单据状态_今天打印单据 As System.Windows.Forms.Button
    Friend WithEvents Button1历史_单据状态_昨天打印单据 As System.Windows.Forms.Button
    Friend WithEvents Button1历史_单据状态_本周打印单据 As System.Windows.Forms.Button
    Friend WithEvents Button1历史_单据状态_本月打印单据 As System.Windows.Forms.Button
    Friend WithEvents Button1历史_单据状态_三月打印单据 As System.Windows.Forms.Button
    Friend WithEvents Button1历史_单据状态_今年打印单据 As System.Windows.Forms.Button
    Friend WithEvents Button1历史_单据状态_默认打印单据 As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Button1上一页 As System.Windows.Forms.Button
    Friend WithEvents Button1头页 As System.Windows.Forms.Button
    Friend WithEvents Panel2分页 As System.Windows.Forms.Panel
    Friend WithEvents Column1单号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2送货日期 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3单据状态 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4业务员 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1客户名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1联系人 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1手机 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1合计金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1备注 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Cells are looked up by the name string "Column1订单id", so the delete and double-click
    ''' handlers depend on this column keeping that name.
    ''' </summary>
    Friend WithEvents Column1订单id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1备注1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1备注2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1备注3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1备注4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1备注5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1备注6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 输入注册码ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1使用教程 As System.Windows.Forms.ToolStripStatusLabel

    ''' <summary>
    ''' 初始化窗口 catches and reports its own errors, so 更新 still runs if setup fails partway.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        初始化窗口()
        更新()
    End Sub

    ''' <summary>建折叠按钮，填业务员和客户两棵树，列出默认时间的订单。</summary>
    Sub 初始化窗口()
        Try
            ' With column generation off, a bound table shows only the designer columns instead of
            ' adding one column per table field.
            DataGridView1.AutoGenerateColumns = False
            ToolStripStatusLabel1数据库.Text = 数据库文件
            折叠按钮 = New Button With {.Text = Chr(22686) & Chr(64), .Size = New Size(8, 60)}
            AddHandler 折叠按钮.Click, AddressOf 左边分割
            Panel1主程序.Controls.Add(折叠按钮)
            折叠按钮.BringToFront()
            ' _inFullScreen is set to True before each call to 左边分割, here and in Form1_Resize.
            _inFullScreen = True
            左边分割()
            TreeView1历史单据_业务员列表.Nodes.Clear()
            ' Node Name holds the salesperson ID as text and Text holds the name;
            ' 业务员列表_AfterSelect passes Name back as the query value.
            For Each 行 As DataRow In 查询表("select ID, 姓名 from 业务员").Rows
                TreeView1历史单据_业务员列表.Nodes.Add(行("ID").ToString, 行("姓名").ToString)
            Next
            ' The search box is empty at start, so the pattern is "%%", which matches every
            ' customer whose name is not null. The default button matches no override in 时间筛选, so
            ' the last three months are listed.
            Button1查找客户_Click(Nothing, EventArgs.Empty)
            时间筛选(Button1历史_单据状态_默认打印单据, EventArgs.Empty)
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Private Sub Button1查找客户_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1查找客户.Click
        TreeView1历史单据_客户列表.Nodes.Clear()
        ' The trimmed text is wrapped in % so it matches anywhere in the name, and it is passed as
        ' a separate argument for @p0 rather than spliced into the SQL; input "ab" gives "%ab%".
        For Each 行 As DataRow In 查询表("select ID, 客户名称 from 客户资料表 where 客户名称 like @p0", "%" & TextBox1查找客户.Text.Trim & "%").Rows
            TreeView1历史单据_客户列表.Nodes.Add(行("ID").ToString, 行("客户名称").ToString)
        Next
    End Sub

    ''' <summary>
    ''' e.Node.Name is the ID stored when the tree was filled; orders come back with the highest id
    ''' first.
    ''' </summary>
    Private Sub 业务员列表_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles TreeView1历史单据_业务员列表.AfterSelect
        读取订单("业务员id=@p0 order by id desc", e.Node.Name)
    End Sub

    Private Sub 客户列表_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles TreeView1历史单据_客户列表.AfterSelect
        读取订单("客户id=@p0 order by id desc", e.Node.Name)
    End Sub

    ''' <summary>
    ''' Three buttons share this handler. A sender matching neither 收款 nor 签回 keeps the default, so
    ''' the 作废 button queries 作废, while 收款 maps to the stored status 付款 and 签回 to 发货.
    ''' </summary>
    Private Sub 状态筛选(ByVal sender As Object, ByVal e As EventArgs) Handles Button1历史_单据状态_收款.Click, Button1历史_单据状态_签回.Click, Button1历史_单据状态_作废.Click
        Dim 状态 As String = "作废"
        If sender Is Button1历史_单据状态_收款 Then 状态 = "付款"
        If sender Is Button1历史_单据状态_签回 Then 状态 = "发货"
        读取订单("bstart=@p0 order by id desc", 状态)
    End Sub

    ''' <summary>按开单（制表）日期列出一段时间的订单；默认是最近三个月。</summary>
    Private Sub 时间筛选(ByVal sender As Object, ByVal e As EventArgs) Handles Button1历史_单据状态_今天打印单据.Click, Button1历史_单据状态_昨天打印单据.Click, Button1历史_单据状态_本周打印单据.Click, Button1历史_单据状态_本月打印单据.Click, Button1历史_单据状态_三月打印单据.Click, Button1历史_单据状态_今年打印单据.Click, Button1历史_单据状态_默认打印单据.Click
        ' Each condition is appended to date(制表日期), so the default reads "on or after the local
        ' date three months ago"; the three-month button matches no override and uses this default
        ' too.
        Dim 条件 As String = ">=date('now','localtime','-3 months')"
        If sender Is Button1历史_单据状态_今天打印单据 Then 条件 = "=date('now','localtime')"
        If sender Is Button1历史_单据状态_昨天打印单据 Then 条件 = "<date('now','localtime')"
        ' The SQLite modifiers step back six days, then forward to the next Monday, landing on
        ' this week's Monday. If today is Wednesday, minus six days is last Thursday, and the next
        ' Monday is this week's; if today is Monday, the result is today.
        If sender Is Button1历史_单据状态_本周打印单据 Then 条件 = ">=date('now','localtime','-6 days','weekday 1')"
        If sender Is Button1历史_单据状态_本月打印单据 Then 条件 = ">=date('now','localtime','start of month')"
        If sender Is Button1历史_单据状态_今年打印单据 Then 条件 = ">=date('now','localtime','start of year')"
        读取订单("date(制表日期)" & 条件 & " order by id desc")
    End Sub

    Private Sub Button1确定搜索_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1确定搜索.Click
        读取订单("ddno like @p0 order by id desc", "%" & TextBox1搜索单号.Text.Trim & "%")
    End Sub

    Private Sub TextBox1搜索单号_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1搜索单号.KeyPress
        ' Enter runs the search; the KeyPressEventArgs is passed on as the EventArgs, which the
        ' click handler does not use.
        If e.KeyChar = ChrW(Keys.Enter) Then Button1确定搜索_Click(sender, e)
    End Sub

    Private Sub 删除选中订单ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 删除选中订单ToolStripMenuItem.Click
        Try
            If DataGridView1.CurrentRow Is Nothing Then Return
            ' CInt throws if the cell is empty or not numeric, and the Catch reports that through
            ' 错误处理.
            Dim 订单id As Integer = CInt(DataGridView1.CurrentRow.Cells("Column1订单id").Value)
            If MsgBox("确定删除选中的订单吗？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Return
            ' Detail rows whose 费用ID equals the order id are deleted first, then the order row
            ' itself.
            SQL执行("delete from 详情 where 费用ID=@p0", 订单id)
            SQL执行("delete from 订单 where id=@p0", 订单id)
            ' Removing the matching rows from the in-memory 数据表 lets 读取 refresh without a new
            ' query. Select returns an array, so removing rows while looping over it does not
            ' disturb the loop.
            For Each 行 As DataRow In 数据表.Select("订单id=" & 订单id)
                数据表.Rows.Remove(行)
            Next
            读取()
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Private Sub 删除选中订单ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 删除选中订单ToolStripMenuItem1.Click
        ' Selects every grid cell and copies it to the clipboard. GetClipboardContent returns
        ' Nothing when there is nothing to copy, and it is called a second time for the actual
        ' copy.
        DataGridView1.SelectAll()
        If DataGridView1.GetClipboardContent() IsNot Nothing Then Clipboard.SetDataObject(DataGridView1.GetClipboardContent())
    End Sub

    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        ' Resize can fire before 初始化窗口 has created 折叠按钮; returning then keeps 左边分割 from running
        ' too early.
        If 折叠按钮 Is Nothing Then Return
        If WindowState = FormWindowState.Minimized Then
            ' Minimizing hides the form, except while NotifyIcon1_MouseClick is restoring it.
            If Not _从托盘恢复 Then Hide()
        Else
            _inFullScreen = True
            左边分割()
        End If
    End Sub

    ''' <summary>托盘图标恢复窗口时为 True：Mono 的 Show() 在窗口还是最小化时引发 Resize，这时不再藏起。</summary>
    Private _从托盘恢复 As Boolean

    Private Sub NotifyIcon1_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles NotifyIcon1.MouseClick
        ' The flag is raised around Show and the state change so the Resize events they cause do
        ' not hide the window again. It is cleared afterwards so a later minimize hides it.
        _从托盘恢复 = True
        Show()
        WindowState = FormWindowState.Normal
        Activate()
        _从托盘恢复 = False
    End Sub

    ''' <summary>在 使用教程 窗口中打开一个网页。</summary>
    Private Sub 打开网页(ByVal 地址 As String)
        Try
            ' Each call opens a separate window; errors while creating it or navigating are
            ' reported by 错误处理.
            Dim 窗口 As New 使用教程
            窗口.Show()
            窗口.WebBrowser1.Navigate(地址)
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Private Sub 使用教程_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 使用教程ToolStripMenuItem.Click, ToolStripStatusLabel1使用教程.Click
        打开网页(TutorialUrl)
    End Sub

    ''' <summary>
    ''' Five menu items and status labels share this handler, and all of them open the same forum
    ''' page.
    ''' </summary>
    Private Sub 论坛_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 交流论坛bbszj500comToolStripMenuItem.Click, ToolStripStatusLabel1.Click, 反馈建议ToolStripMenuItem.Click, ToolStripStatusLabel2联系我们.Click, 快递单打印软件ToolStripMenuItem.Click
        打开网页("http://bbs.example")
    End Sub

    Private Sub ToolStripStatusLabel1公告_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripStatusLabel1公告.Click
        提示信息(NoticeText)
    End Sub

    Private Sub 关于程序ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 关于程序ToolStripMenuItem.Click
        提示信息(Application.ProductName & " " & Label版本.Text)
    End Sub

    ''' <summary>
    ''' Three entries share this handler; each opens a new registration window as a modal dialog.
    ''' </summary>
    Private Sub 程序注册_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton1程序注册.Click, 程序注册ToolStripMenuItem.Click, 输入注册码ToolStripMenuItem.Click
        Dim 注册窗口 As New 程序注册
        注册窗口.ShowDialog()
    End Sub

    ''' <summary>把一个模块窗体嵌在主程序面板中显示（已嵌入的移到最前），并标出它的工具栏按钮。</summary>
    Sub 显示模块(ByVal 窗体 As Form, ByVal 按钮 As ToolStripButton)
        ' A form with no parent has not been embedded yet, so it becomes a borderless child
        ' filling the panel. TopLevel must be False before a form can be added to another
        ' control's Controls collection.
        If 窗体.Parent Is Nothing Then
            窗体.TopLevel = False
            窗体.FormBorderStyle = FormBorderStyle.None
            窗体.Dock = DockStyle.Fill
            Panel1主程序.Controls.Add(窗体)
            窗体.Show()
        End If
        窗体.BringToFront()
        改变菜单按钮背景(按钮)
    End Sub

    Private Sub ToolStripButton1历史单据_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton1历史单据.Click
        ' The history view is the split container rather than a module form, so it is brought to
        ' the front directly, followed by 折叠按钮 so the button stays on top.
        SplitContainer1.BringToFront()
        折叠按钮.BringToFront()
        改变菜单按钮背景(ToolStripButton1历史单据)
    End Sub

    ''' <summary>
    ''' Reuses an embedded 打印单据 whose 修改 is False, so new-order printing keeps a single instance.
    ''' Forms opened for editing are skipped, and a new one is made if none qualifies.
    ''' </summary>
    Private Sub ToolStripButton2打印单据_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton2打印单据.Click
        显示模块(If(Panel1主程序.Controls.OfType(Of 打印单据).FirstOrDefault(Function(单据) Not 单据.修改), New 打印单据), ToolStripButton2打印单据)
    End Sub

    ''' <summary>双击历史单据中的一张订单，在 打印单据 中打开它修改。</summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' Header-cell clicks have RowIndex -1 and are ignored. Each double-click creates a new
        ' 打印单据 in edit mode for that row's order id, with this form passed as F发货单窗体.
        If e.RowIndex < 0 Then Return
        显示模块(New 打印单据 With {.修改 = True, .修改订单id = CInt(DataGridView1.Rows(e.RowIndex).Cells("Column1订单id").Value), .F发货单窗体 = Me}, ToolStripButton2打印单据)
    End Sub

    ''' <summary>
    ''' 客户管理 and 产品管理 are reused when already embedded, so these buttons never add a second copy to
    ''' the panel.
    ''' </summary>
    Private Sub ToolStripButton1客户管理_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton1客户管理.Click
        显示模块(If(Panel1主程序.Controls.OfType(Of 客户管理).FirstOrDefault(), New 客户管理), ToolStripButton1客户管理)
    End Sub

    Private Sub ToolStripButton1产品管理_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton1产品管理.Click
        显示模块(If(Panel1主程序.Controls.OfType(Of 产品管理).FirstOrDefault(), New 产品管理), ToolStripButton1产品管理)
    End Sub

    Private Sub ToolStripButton1模板设置_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton1模板设置.Click
        ' This and the next three toolbar buttons create a new window on each click and block the
        ' main window until it closes.
        Dim 窗口 As New 模板中心form
        窗口.ShowDialog()
    End Sub

    Private Sub ToolStripButton1公司资料_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton1公司资料.Click
        Dim 窗口 As New 公司资料
        窗口.ShowDialog()
    End Sub

    Private Sub ToolStripButton1员工管理_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton1员工管理.Click
        Dim 窗口 As New 部门管理
        窗口.ShowDialog()
    End Sub

    Private Sub ToolStripButton1系统设置_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton1系统设置.Click
        Dim 窗口 As New 职务
        窗口.ShowDialog()
    End Sub

    Private Sub ToolStripStatusLabel1硬盘号_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripStatusLabel1硬盘号.Click
        ' The machine code is copied to the clipboard and also shown in a message.
        Clipboard.SetText(MachineCode)
        提示信息(MachineCode)
    End Sub

    ''' <summary>把 读取订单 读出的表交给分页表格。</summary>
    Sub 调用合计()
        数据表 = 读取的订单表
        读取()
    End Sub

End Class
