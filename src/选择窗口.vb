''' <summary>
''' 从一张表中选一行的对话框：上面是搜索框，下面是列表；双击一行或按确定选中它，ShowDialog 给 OK，选中行的键在 选中键。
''' 选择客户、选择产品、选择模板 由它派生，各自给出列出行的办法。
''' </summary>
Public Class 选择窗口
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox1搜索 As New TextBox With {.Dock = DockStyle.Top}
    Friend WithEvents DataGridView1列表 As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .RowHeadersVisible = False,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
    Friend WithEvents Button1确定 As New Button With {.Dock = DockStyle.Bottom, .Text = "确定"}
    ''' <summary>按搜索框的文字给出要列的表，第一列是键。</summary>
    Protected 列出 As Func(Of String, DataTable)
    ''' <summary>选中行第一列的值。</summary>
    Protected 选中键 As String = ""

    Public Sub New()
        ClientSize = New Size(520, 360)
        StartPosition = FormStartPosition.CenterParent
        MinimizeBox = False
        MaximizeBox = False
        Controls.AddRange({DataGridView1列表, TextBox1搜索, Button1确定})
        AcceptButton = Button1确定
    End Sub

    Private Sub 刷新(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load, TextBox1搜索.TextChanged
        Try
            DataGridView1列表.DataSource = 列出(TextBox1搜索.Text.Trim)
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Private Sub 选定(ByVal sender As Object, ByVal e As EventArgs) Handles Button1确定.Click, DataGridView1列表.CellDoubleClick
        If DataGridView1列表.CurrentRow Is Nothing Then Return
        选中键 = DataGridView1列表.CurrentRow.Cells(0).Value.ToString
        DialogResult = DialogResult.OK
    End Sub

End Class

''' <summary>选一个客户（客户资料表），按名称、拼音编码、联系人或电话搜索；选中的在 客户id。</summary>
Public Class 选择客户
    Inherits 选择窗口

    Public Sub New()
        Text = "选择客户"
        列出 = Function(词) 查询表("select ID, 客户名称, 联系人, 手机, 电话, 送货地址 from 客户资料表 where 客户名称 like @p0 or 拼音编码 like @p0 or 联系人 like @p0 or 手机 like @p0 or 电话 like @p0 order by ID", "%" & 词 & "%")
    End Sub

    Public ReadOnly Property 客户id As Integer
        Get
            Return CInt(选中键)
        End Get
    End Property
End Class

''' <summary>选一个产品（产品表），放在 X、Y 处、宽 w；选中的在 产品id（产品表的 索引）。</summary>
Public Class 选择产品
    Inherits 选择窗口

    Public X, Y, w As Integer

    Public Sub New()
        Text = "选择产品"
        列出 = Function(词) 查询表("select 索引, 产品名称, 型号, 规格, 单位, 销售价 from 产品表 where 产品名称 like @p0 or 拼音编码 like @p0 or 型号 like @p0 or 条码 like @p0 order by 索引", "%" & 词 & "%")
    End Sub

    Private Sub 选择产品_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        StartPosition = FormStartPosition.Manual
        Location = New Point(X, Y)
        If w > 0 Then Width = w
    End Sub

    Public ReadOnly Property 产品id As String
        Get
            Return 选中键
        End Get
    End Property
End Class

''' <summary>选一个打印模板：列出模板文件夹中的文件；选中的文件名在 模板名。</summary>
Public Class 选择模板
    Inherits 选择窗口

    Public Sub New()
        Text = "选择模板"
        列出 = Function(词)
                 Dim 表 As New DataTable
                 表.Columns.Add("模板")
                 For Each 文件 As String In 列出模板().Where(Function(名) 名.Contains(词))
                     表.Rows.Add(文件)
                 Next
                 Return 表
             End Function
    End Sub

    Public ReadOnly Property 模板名 As String
        Get
            Return 选中键
        End Get
    End Property
End Class
