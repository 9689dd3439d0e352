Partial Public Class 客户管理
    Inherits System.Windows.Forms.Form


    Public Sub 读取客户(ByVal 分类id As Integer, ByVal sql As String, ByVal ParamArray 参数() As Object)
        Try

        Try
            DataGridView1客户列表.DataSource = Nothing
        Catch ex As Exception

        End Try

        Dim where As String = ""
        If 分类id > 0 Then where = fYu9Z4pImAiesXcCVE.o44dmqrmX(94820) & 分类id
        If sql <> "" Then sql = fYu9Z4pImAiesXcCVE.o44dmqrmX(94844) & sql


        Dim dt As DataTable = 查询表(fYu9Z4pImAiesXcCVE.o44dmqrmX(94858) & where & sql & fYu9Z4pImAiesXcCVE.o44dmqrmX(95144), 参数)
        If dt.Rows.Count > 0 Then

            Column1QQ.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95190)
            Column1备注.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95202)
            Column1传真.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95210)
            Column1地址.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95218)
            Column1电话.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95226)
            Column1法人代表.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95234)
            Column1公司类型.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95246)
            Column1开户名称.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95258)
            Column1开户银行.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95270)
            Column1客户编号.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95282)
            Column1客户名称.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95294)
            Column1联系人.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95306)
            Column1拼音编码.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95316)
            Column1手机.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95324)
            Column1所属类别.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95336)
            Column1网站.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95352)
            Column1业务员.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95360)
            Column1银行帐号.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95370)
            Column1邮箱.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95382)
            Column1注册资金.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95396)
            Column1自定义1.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95408)
            Column1自定义2.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95420)
            Column1自定义3.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95432)
            Column1自定义4.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95444)
            Column1自定义5.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95456)
            Column1自定义6.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95468)
            Column1所属类别id.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95480)
            DataGridView1客户列表.DataSource = dt

        End If


        Catch ex As Exception
            错误处理(ex)
        End Try


    End Sub

    Private Sub Button1添加分类_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1添加分类.Click
        Try
            Dim f As New 添加客户分类()
            f.ShowDialog()

            读取客户分类()
            ComboBox1所属分类.Items.Clear()
            加载列表到控件(ComboBox1所属分类, 0, fYu9Z4pImAiesXcCVE.o44dmqrmX(95492))
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Public Sub 读取客户分类()
        Try
            TreeView1客户分类.Nodes.Clear()
        Catch ex As Exception
            错误处理(ex)
        End Try

        Try
            Dim dt As DataTable = 查询表(fYu9Z4pImAiesXcCVE.o44dmqrmX(95504))
            加载分类节点(0, TreeView1客户分类.Nodes, dt)
            TreeView1客户分类.ExpandAll()
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub


    Private Sub 客户管理_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DataGridView1客户列表.AutoGenerateColumns = False
            ComboBox1公司类型.SelectedIndex = 0
            读取客户分类()
            加载列表到控件(ComboBox1所属分类, 0, fYu9Z4pImAiesXcCVE.o44dmqrmX(95600))

            Dim dt As DataTable = 查询表(fYu9Z4pImAiesXcCVE.o44dmqrmX(95612))
            If dt.Rows.Count > 0 Then

                For Each dr As DataRow In dt.Rows

                    ComboBox1所属业务员.Items.Add(New 下拉项目(dr(fYu9Z4pImAiesXcCVE.o44dmqrmX(95684)).ToString, dr(fYu9Z4pImAiesXcCVE.o44dmqrmX(95694)).ToString))
                Next
                ComboBox1所属业务员.SelectedIndex = 0
            End If

            Try
                读取客户(0, "")
            Catch ex As Exception
                错误处理(ex)
            End Try


            Button1关闭添加客户_Click(Nothing, Nothing)

            Try
                If ReadIniValue(fYu9Z4pImAiesXcCVE.o44dmqrmX(95702), fYu9Z4pImAiesXcCVE.o44dmqrmX(95718), "", IniPath).ToString() <> "" Then
                    CheckBox1包含子分类.Checked = CBool(ReadIniValue(fYu9Z4pImAiesXcCVE.o44dmqrmX(95758), fYu9Z4pImAiesXcCVE.o44dmqrmX(95774), "", IniPath).ToString)
                End If

            Catch ex As Exception

            End Try


            Me.Refresh()

        Catch ex As Exception
            错误处理(ex)
        End Try

    End Sub

    Private Sub 加载分类节点(ByVal id As Integer, ByVal tn As TreeNodeCollection, ByVal dt As DataTable)
        Dim dr() As DataRow = dt.Select(fYu9Z4pImAiesXcCVE.o44dmqrmX(95814) & id)
        Dim node As TreeNode = Nothing
        For Each row As DataRow In dr
            node = New TreeNode()
            node.Text = row(fYu9Z4pImAiesXcCVE.o44dmqrmX(95826)).ToString
            node.Tag = row(fYu9Z4pImAiesXcCVE.o44dmqrmX(95842)).ToString & fYu9Z4pImAiesXcCVE.o44dmqrmX(95850) & row(fYu9Z4pImAiesXcCVE.o44dmqrmX(95856)).ToString
            加载分类节点(Convert.ToInt32(row(fYu9Z4pImAiesXcCVE.o44dmqrmX(95866)).ToString), node.Nodes, dt)
            tn.Add(node)
        Next
    End Sub


    Private Sub Button1关闭添加客户_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1关闭添加客户.Click
        Try

            关闭显示添加客户(False)

        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Public Sub 关闭显示添加客户(ByVal ok As Boolean)
        Try
            GroupBox1添加客户.Visible = ok
            If ok Then
                Button1关闭添加客户.Visible = True
                Button1显示添加客户.Visible = False
                GroupBox1客户列表.Top += GroupBox1添加客户.Height
                GroupBox1客户列表.Height -= GroupBox1添加客户.Height
            Else
                Button1关闭添加客户.Visible = False
                Button1显示添加客户.Visible = True
                GroupBox1客户列表.Top -= GroupBox1添加客户.Height
                GroupBox1客户列表.Height += GroupBox1添加客户.Height
            End If
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub


    Dim 当前分类id As Integer = 0

    ''' <summary>客户资料表的列与本窗体中填写它们的框。</summary>
    Private Function 客户字段() As Dictionary(Of String, Control)
        Return New Dictionary(Of String, Control) From {{"客户名称", TextBox1客户名称}, {"拼音编码", TextBox1拼音编码}, {"联系人", TextBox1联系人},
            {"手机", TextBox1手机}, {"电话", TextBox1电话}, {"传真", TextBox1传真}, {"送货地址", TextBox1地址}, {"QQ", TextBox1QQ}, {"邮箱", TextBox1email},
            {"网站", TextBox1网站}, {"法人代表", TextBox1法人代表}, {"开户银行", TextBox1开户银行}, {"银行开户名称", TextBox1开户名称},
            {"银行帐号", TextBox1银行帐号}, {"注册资金", TextBox1注册资金}, {"备注", TextBox1备注}, {"公司类型", ComboBox1公司类型},
            {"自定义1", TextBox1自定义1}, {"自定义2", TextBox1自定义2}, {"自定义3", TextBox1自定义3}, {"自定义4", TextBox1自定义4},
            {"自定义5", TextBox1自定义5}, {"自定义6", TextBox1自定义6}}
    End Function

    Private Function 选中值(ByVal 下拉框 As ComboBox) As String
        Return If(TypeOf 下拉框.SelectedItem Is 下拉项目, CType(下拉框.SelectedItem, 下拉项目).值, "0")
    End Function

    Private Sub Button1显示添加客户_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1显示添加客户.Click
        关闭显示添加客户(True)
    End Sub

    Private Sub Button1确定添加_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1确定添加.Click
        Try
            If TextBox1客户名称.Text.Trim = "" Then
                提示信息("请输入客户名称！")
                TextBox1客户名称.Focus()
                Return
            End If
            Dim 列 As New List(Of String)(客户字段().Keys) From {"所属分类", "业务员ID"}
            Dim 值 As New List(Of Object)(客户字段().Values.Select(Function(框) CObj(框.Text.Trim))) From {选中值(ComboBox1所属分类), 选中值(ComboBox1所属业务员)}
            If Button1确定添加.Tag Is Nothing Then
                SQL执行("insert into 客户资料表(" & String.Join(",", 列) & ") values(" & String.Join(",", 列.Select(Function(c, i) "@p" & i)) & ")", 值.ToArray())
                提示信息("客户添加成功！")
            Else
                值.Add(Button1确定添加.Tag)
                SQL执行("update 客户资料表 set " & String.Join(",", 列.Select(Function(c, i) c & "=@p" & i)) & " where ID=@p" & 列.Count, 值.ToArray())
                提示信息("客户修改成功！")
            End If
            Button1重置表单_Click(sender, e)
            读取客户(当前分类id, "")
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Private Sub Button1重置表单_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1重置表单.Click
        For Each 框 As Control In 客户字段().Values
            框.Text = ""
        Next
        Button1确定添加.Tag = Nothing
    End Sub

    Private Sub 修改选中客户(ByVal sender As Object, ByVal e As EventArgs) Handles 修改选中客户ToolStripMenuItem.Click, DataGridView1客户列表.CellDoubleClick
        Try
            If DataGridView1客户列表.CurrentRow Is Nothing Then Return
            Dim 客户 As DataTable = 查询表("select * from 客户资料表 where ID=@p0", DataGridView1客户列表.CurrentRow.Cells("Column1客户编号").Value)
            If 客户.Rows.Count = 0 Then Return
            For Each 项 In 客户字段()
                项.Value.Text = 客户.Rows(0)(项.Key).ToString
            Next
            For Each 下拉框 In {ComboBox1所属分类, ComboBox1所属业务员}
                Dim 值 As String = 客户.Rows(0)(If(下拉框 Is ComboBox1所属分类, "所属分类", "业务员ID")).ToString
                下拉框.SelectedItem = 下拉框.Items.OfType(Of 下拉项目).FirstOrDefault(Function(项) 项.值 = 值)
            Next
            Button1确定添加.Tag = 客户.Rows(0)("ID").ToString
            If Not GroupBox1添加客户.Visible Then 关闭显示添加客户(True)
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Private Sub 删除选中客户ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 删除选中客户ToolStripMenuItem.Click
        Try
            If DataGridView1客户列表.CurrentRow Is Nothing Then Return
            If MsgBox("确定删除选中的客户吗？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Return
            SQL执行("delete from 客户资料表 where ID=@p0", DataGridView1客户列表.CurrentRow.Cells("Column1客户编号").Value)
            读取客户(当前分类id, "")
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Private Sub TextBox1客户名称_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox1客户名称.TextChanged
        TextBox1拼音编码.Text = 获取拼音编码(TextBox1客户名称.Text.Trim)
    End Sub

    ''' <summary>按客户名称、拼音编码、号码、地址模糊搜索当前分类的客户。</summary>
    Private Sub Button1确定搜索_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1确定搜索.Click, TextBox1关键词.TextChanged
        读取客户(当前分类id, "(客户名称 like @p0 or 拼音编码 like @p0 or 手机 like @p0 or 电话 like @p0 or 送货地址 like @p0)", "%" & TextBox1关键词.Text.Trim & "%")
    End Sub

    Private Sub TextBox1关键词_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1关键词.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then Button1确定搜索_Click(sender, e)
    End Sub

    Private Sub Button1读取所有客户_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1读取所有客户.Click
        当前分类id = 0
        读取客户(0, "")
    End Sub

    Private Sub CheckBox1包含子分类_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox1包含子分类.Click
        WriteIniValue(fYu9Z4pImAiesXcCVE.o44dmqrmX(95702), fYu9Z4pImAiesXcCVE.o44dmqrmX(95718), CheckBox1包含子分类.Checked, IniPath)
        读取客户(当前分类id, "")
    End Sub

    ''' <summary>选中分类节点 Tag 中的第 序 个 id（Tag 是 id 与上级 id）。</summary>
    Private Function 选中分类(ByVal 序 As Integer) As Integer
        Return CInt(TreeView1客户分类.SelectedNode.Tag.ToString.Split({fYu9Z4pImAiesXcCVE.o44dmqrmX(95850)}, StringSplitOptions.None)(序))
    End Function

    Private Sub 读取选中分类客户(ByVal sender As Object, ByVal e As EventArgs) Handles 读取选中分类客户ToolStripMenuItem.Click, TreeView1客户分类.AfterSelect
        Try
            当前分类id = 选中分类(0)
            读取客户(当前分类id, "")
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Private Sub 修改选中分类ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 修改选中分类ToolStripMenuItem.Click
        Try
            Dim f As New 添加客户分类 With {.修改 = True, .分类id = 选中分类(0), .父id = 选中分类(1)}
            f.Button1确定保存.Tag = f.分类id
            f.TextBox1分类名称.Text = TreeView1客户分类.SelectedNode.Text
            f.ShowDialog()
            读取客户分类()
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Private Sub 删除选中分类ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles 删除选中分类ToolStripMenuItem.Click
        Try
            If MsgBox("确定删除选中的分类吗？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Return
            SQL执行("delete from All_Type where ID=@p0", 选中分类(0))
            读取客户分类()
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Private Sub Button1批量导入客户_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1批量导入客户.Click
        Dim f As New Form2_批量导入客户
        f.ShowDialog()
        读取客户(当前分类id, "")
    End Sub

End Class
