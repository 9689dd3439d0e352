' Manages the product window's attribute drop-downs, keyword search, category tree actions and
' product editing. Each attribute button opens Form2_产品属性 for one attribute name, then rebuilds
' the matching drop-down from the 产品属性 row whose 内容 holds values joined by "|". The search and
' category handlers store the current category, condition, parameters and page in the shared
' _分类id, _SQL查询条件, _SQL参数 and _当前页数 fields, and several reloads pass those fields back to 读取产品, so
' the last filter keeps applying. Editing fills the form through the column-to-control map in 产品字段
' and leaves the product's 索引 in Button1确定添加.Tag.
Partial Public Class 产品管理
    Inherits System.Windows.Forms.Form

    Private Sub Button1产地管理_Click(sender As Object, e As EventArgs) Handles Button1产地管理.Click
        Try
            Dim f = New Form2_产品属性
            f.修改属性 = "产地"
            f.ShowDialog()

            ' The list is cleared and refilled after the dialog closes, whatever its result, so
            ' values changed there appear at once; only the first matching row is read.
            ComboBox3产地.Items.Clear()
            Dim dt = 查询表("select * from 产品属性 where 属性='产地'")
            If dt.Rows.Count > 0 Then
                Dim sv = dt.Rows(0).Item("内容").ToString.Trim
                ' For example, "广东|浙江||福建" yields three items, because blank pieces are skipped
                ' and each piece is trimmed.
                If sv.Contains("|") Then
                    For Each z As String In sv.Split("|")
                        If z.ToString.Trim <> "" Then ComboBox3产地.Items.Add(z.Trim)
                    Next
                Else
                    ' Without "|" the whole value becomes one item, so an empty 内容 adds one empty
                    ' item.
                    ComboBox3产地.Items.Add(sv)
                End If

            End If
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same reload pattern as the 产地 button, with the 单位 attribute and ComboBox1单位.
    ''' </summary>
    Private Sub Button1单位管理_Click(sender As Object, e As EventArgs) Handles Button1单位管理.Click
        Try
            Dim f = New Form2_产品属性
            f.修改属性 = "单位"
            f.ShowDialog()

            ComboBox1单位.Items.Clear()
            Dim dt = 查询表("select * from 产品属性 where 属性='单位'")
            If dt.Rows.Count > 0 Then
                Dim sv = dt.Rows(0).Item("内容").ToString.Trim
                If sv.Contains("|") Then
                    For Each z As String In sv.Split("|")
                        If z.ToString.Trim <> "" Then ComboBox1单位.Items.Add(z.Trim)
                    Next
                Else
                    ComboBox1单位.Items.Add(sv)
                End If

            End If
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same pattern for 规格 and ComboBox1规格.
    ''' </summary>
    Private Sub Button1规格管理_Click(sender As Object, e As EventArgs) Handles Button1规格管理.Click
        Try
            Dim f = New Form2_产品属性
            f.修改属性 = "规格"
            f.ShowDialog()

            ComboBox1规格.Items.Clear()
            Dim dt = 查询表("select * from 产品属性 where 属性='规格'")
            If dt.Rows.Count > 0 Then
                Dim sv = dt.Rows(0).Item("内容").ToString.Trim
                If sv.Contains("|") Then
                    For Each z As String In sv.Split("|")
                        If z.ToString.Trim <> "" Then ComboBox1规格.Items.Add(z.Trim)
                    Next
                Else
                    ComboBox1规格.Items.Add(sv)
                End If

            End If
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same pattern for 型号 and ComboBox1型号.
    ''' </summary>
    Private Sub Button1型号管理_Click(sender As Object, e As EventArgs) Handles Button1型号管理.Click
        Try
            Dim f = New Form2_产品属性
            f.修改属性 = "型号"
            f.ShowDialog()

            ComboBox1型号.Items.Clear()
            Dim dt = 查询表("select * from 产品属性 where 属性='型号'")
            If dt.Rows.Count > 0 Then
                Dim sv = dt.Rows(0).Item("内容").ToString.Trim
                If sv.Contains("|") Then
                    For Each z As String In sv.Split("|")
                        If z.ToString.Trim <> "" Then ComboBox1型号.Items.Add(z.Trim)
                    Next
                Else
                    ComboBox1型号.Items.Add(sv)
                End If

            End If
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Uses the same pattern for 供应商 and ComboBox1供应商.
    ''' </summary>
    Private Sub Button1供应商管理_Click(sender As Object, e As EventArgs) Handles Button1供应商管理.Click
        Try
            Dim f = New Form2_产品属性
            f.修改属性 = "供应商"
            f.ShowDialog()

            ComboBox1供应商.Items.Clear()
            Dim dt = 查询表("select * from 产品属性 where 属性='供应商'")
            If dt.Rows.Count > 0 Then
                Dim sv = dt.Rows(0).Item("内容").ToString.Trim
                If sv.Contains("|") Then
                    For Each z As String In sv.Split("|")
                        If z.ToString.Trim <> "" Then ComboBox1供应商.Items.Add(z.Trim)
                    Next
                Else
                    ComboBox1供应商.Items.Add(sv)
                End If

            End If
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Private Sub Button1批量导入产品_Click(sender As Object, e As EventArgs) Handles Button1批量导入产品.Click
        Try
            Dim f = New Form2_批量导入产品
            Dim z = f.ShowDialog
            ' The product list reloads with no category and no condition only when the import
            ' dialog returns OK.
            If z = DialogResult.OK Then
                读取产品(0, "")
            End If
        Catch ex As Exception
            错误处理(ex)
        End Try

    End Sub

    ''' <summary>
    ''' The search runs on every change of the keyword text.
    ''' </summary>
    Private Sub TextBox1关键词_TextChanged(sender As Object, e As EventArgs) Handles TextBox1关键词.TextChanged
        Try
            监控搜索()
        Catch ex As Exception
            错误处理(ex)
        End Try

    End Sub


    ''' <summary>产品图片所在的文件夹；产品表.产品图片 存的是其中的文件名。</summary>
    Private ReadOnly 图片目录 As String = AppPath & "\图片\"

    Private Sub Button1色泽管理_Click(sender As Object, e As EventArgs) Handles Button1色泽管理.Click
        Try
            Dim f = New Form2_产品属性
            f.修改属性 = "色泽"
            f.ShowDialog()

            ComboBox2色泽.Items.Clear()
            Dim dt = 查询表("select * from 产品属性 where 属性='色泽'")
            If dt.Rows.Count > 0 Then
                ' This handler always splits, so an empty 内容 adds no item, unlike the other
                ' attribute buttons.
                For Each z As String In dt.Rows(0).Item("内容").ToString.Trim.Split("|")
                    If z.Trim <> "" Then ComboBox2色泽.Items.Add(z.Trim)
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>按关键词（产品名称、拼音编码、条码、型号）在当前分类中搜索产品。</summary>
    Private Sub 监控搜索()
        ' The single parameter @p0 is reused for all four columns.
        Me._SQL查询条件 = "(产品名称 like @p0 or 拼音编码 like @p0 or 条码 like @p0 or 型号 like @p0)"
        ' A keyword such as "abc" becomes "%abc%", so it matches anywhere in a column; an empty
        ' box gives "%%".
        Me._SQL参数 = {"%" & TextBox1关键词.Text.Trim & "%"}
        ' The page goes back to 1 because a new condition can return fewer pages.
        Me._当前页数 = 1
        读取产品(CInt(Me._分类id), Me._SQL查询条件, Me._SQL参数)
    End Sub

    Private Sub Button1确定搜索_Click(sender As Object, e As EventArgs) Handles Button1确定搜索.Click
        监控搜索()
    End Sub

    Private Sub TextBox1关键词_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1关键词.KeyPress
        ' Enter reruns the same search that TextChanged already ran.
        If e.KeyChar = ChrW(Keys.Enter) Then 监控搜索()
    End Sub

    Private Sub Button1读取所有产品_Click(sender As Object, e As EventArgs) Handles Button1读取所有产品.Click
        ' The category, condition, parameters and page are all reset so later reloads no longer
        ' reuse the old search.
        Me._分类id = "0"
        Me._SQL查询条件 = ""
        Me._SQL参数 = {}
        Me._当前页数 = 1
        读取产品(0, "")
    End Sub

    Private Sub CheckBox1包含子分类_Click(sender As Object, e As EventArgs) Handles CheckBox1包含子分类.Click
        ' Checked already holds the new state when Click is raised, so the stored setting and the
        ' reload match what the user sees.
        WriteIniValue("系统配置", "搜索包含子分类", CheckBox1包含子分类.Checked, IniPath)
        读取产品(CInt(Me._分类id), Me._SQL查询条件, Me._SQL参数)
    End Sub

    ''' <summary>选中分类节点 Tag 中的第 序 个 id（Tag 是 id 与上级 id）。</summary>
    Private Function 选中分类(ByVal 序 As Integer) As Integer
        ' Index 0 is the node's own id and index 1 its parent id; with no selected node or a
        ' non-numeric part this throws, and the calling handlers catch it.
        Return CInt(TreeView1产品分类.SelectedNode.Tag.ToString.Split({P.DM(70946)}, StringSplitOptions.None)(序))
    End Function

    ''' <summary>
    ''' Shared by the tree's AfterSelect and the menu item; it keeps the current keyword condition
    ''' and only changes the category and resets the page.
    ''' </summary>
    Private Sub 读取选中分类产品(sender As Object, e As EventArgs) Handles 读取选中分类客户ToolStripMenuItem.Click, TreeView1产品分类.AfterSelect
        Try
            Me._分类id = CStr(选中分类(0))
            Me._当前页数 = 1
            读取产品(CInt(Me._分类id), Me._SQL查询条件, Me._SQL参数)
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Private Sub 修改选中分类ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 修改选中分类ToolStripMenuItem.Click
        Try
            ' Edit mode gets the node's id and parent id; the id is also placed in the save
            ' button's Tag.
            Dim f As New 添加产品分类 With {.修改 = True, .分类id = 选中分类(0), .父id = 选中分类(1)}
            f.Button1确定保存.Tag = f.分类id
            f.TextBox1分类名称.Text = TreeView1产品分类.SelectedNode.Text
            ' The tree is reloaded after the dialog closes, whatever its result.
            f.ShowDialog()
            读取产品分类()
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Private Sub 删除选中分类ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 删除选中分类ToolStripMenuItem.Click
        Try
            If MsgBox("确定删除选中的分类吗？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Return
            ' Only the 分类 row with this ID is deleted here, and afterwards only the tree is
            ' reloaded.
            SQL执行("delete from 分类 where ID=@p0", 选中分类(0))
            读取产品分类()
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    ''' <summary>产品表的列与本窗体中填写它们的框。</summary>
    Private Function 产品字段() As Dictionary(Of String, Control)
        ' Each key is a 产品表 column read by 修改选中产品; a new column needs a pair here, and a key
        ' missing from the table makes that lookup throw.
        Return New Dictionary(Of String, Control) From {{"产品名称", TextBox1产品名称}, {"拼音编码", TextBox1拼音编码}, {"型号", ComboBox1型号},
            {"规格", ComboBox1规格}, {"单位", ComboBox1单位}, {"色泽", ComboBox2色泽}, {"产地", ComboBox3产地}, {"供应商", ComboBox1供应商},
            {"材质", TextBox1材质}, {"包装方式", TextBox1包装方式}, {"条码", TextBox1条码}, {"重量", TextBox1重量}, {"成本价", TextBox1成本价},
            {"销售价", TextBox1销售价}, {"销售价2", TextBox1销售价2}, {"自定义1", TextBox1自定义1}, {"自定义2", TextBox1自定义2},
            {"自定义3", TextBox1自定义3}, {"自定义4", TextBox1自定义4}, {"自定义5", TextBox1自定义5}, {"自定义6", TextBox1自定义6}}
    End Function

    ''' <summary>把选中的产品读进表单；保存时按 Button1确定添加.Tag 中的 索引 修改它。</summary>
    Private Sub 修改选中产品(sender As Object, e As EventArgs) Handles 修改选中产品ToolStripMenuItem.Click, DataGridView1产品列表.CellDoubleClick
        Try
            If DataGridView1产品列表.CurrentRow Is Nothing Then Return
            ' The grid's Column1产品编号 cell holds the 索引 used to fetch the full row; if it is gone
            ' the method returns without changing the form.
            Dim 产品 As DataTable = 查询表("select * from 产品表 where 索引=@p0", DataGridView1产品列表.CurrentRow.Cells("Column1产品编号").Value)
            If 产品.Rows.Count = 0 Then Return
            For Each 项 In 产品字段()
                项.Value.Text = 产品.Rows(0)(项.Key).ToString
            Next
            ' The category is chosen by matching a 下拉项目 文字 to the stored 所属分类 text; with no match,
            ' FirstOrDefault gives Nothing and the selection is cleared.
            ComboBox1所属分类.SelectedItem = ComboBox1所属分类.Items.OfType(Of 下拉项目).FirstOrDefault(Function(项) 项.文字 = 产品.Rows(0)("所属分类").ToString)
            ' The Tag keeps only the file name so saving stores it in the same form that
            ' Button1打开图片 produces.
            PictureBox1产品图片.Tag = 产品.Rows(0)("产品图片").ToString
            ' An empty file name clears the picture; otherwise it loads from the picture folder.
            PictureBox1产品图片.ImageLocation = If(PictureBox1产品图片.Tag = "", Nothing, 图片目录 & PictureBox1产品图片.Tag)
            ' Holding 索引 here makes the next save update this product.
            Button1确定添加.Tag = 产品.Rows(0)("索引").ToString
            ' The edit panel is opened only if it is hidden.
            If Not GroupBox1添加产品.Visible Then 关闭显示添加产品(True)
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Private Sub 删除选中产品ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 删除选中产品ToolStripMenuItem.Click
        Try
            If DataGridView1产品列表.CurrentRow Is Nothing Then Return
            If MsgBox("确定删除选中的产品吗？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Return
            ' The row is deleted by 索引, then the list reloads with the current category and
            ' search.
            SQL执行("delete from 产品表 where 索引=@p0", DataGridView1产品列表.CurrentRow.Cells("Column1产品编号").Value)
            读取产品(CInt(Me._分类id), Me._SQL查询条件, Me._SQL参数)
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Private Sub 清空所有产品ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 清空所有产品ToolStripMenuItem.Click
        Try
            If MsgBox("确定清空所有产品吗？此操作不能恢复。", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Return
            ' Every row in 产品表 is deleted; the reload shows all products but leaves the stored
            ' category and search fields as they were.
            SQL执行("delete from 产品表")
            读取产品(0, "")
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    ''' <summary>选一张产品图片，复制到图片文件夹，Tag 记下文件名供保存。</summary>
    Private Sub Button1打开图片_Click(sender As Object, e As EventArgs) Handles Button1打开图片.Click
        Try
            Dim 对话框 As New OpenFileDialog With {.Title = "选择产品图片", .Filter = "图片文件|*.jpg;*.jpeg;*.png;*.bmp;*.gif|所有文件|*.*"}
            If 对话框.ShowDialog() <> DialogResult.OK Then Return
            ' Only the name is kept, so a picture with the same name replaces the earlier file
            ' because Copy overwrites.
            Dim 文件名 As String = IO.Path.GetFileName(对话框.FileName)
            ' CreateDirectory does nothing when the folder already exists.
            IO.Directory.CreateDirectory(图片目录)
            IO.File.Copy(对话框.FileName, 图片目录 & 文件名, True)
            PictureBox1产品图片.Tag = 文件名
            PictureBox1产品图片.ImageLocation = 图片目录 & 文件名
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The three price boxes share one filter for typed characters.
    ''' </summary>
    Private Sub 价格框_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1成本价.KeyPress, TextBox1销售价.KeyPress, TextBox1销售价2.KeyPress
        只许输入数字(e)
    End Sub

End Class
