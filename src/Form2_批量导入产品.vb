' Loads one sheet of a spreadsheet or CSV file into a grid on a background thread, then lets the
' user map each product field to a grid column or a fixed value through a set of combo boxes. The
' grid rows are then inserted into the product table on a second background thread. Loading ends
' by marshalling back to the UI thread, which binds the table and refills every combo box with a
' blank entry, the column names (some with letter prefixes) and values from the first row of the
' unit table. The import thread builds each row through 列对应 and 取列值, passes it to 导入表格行, and stops
' when 是否停止批量导入 becomes True. The start/stop button sets that flag. Check boxes, text boxes and
' the mapping are written to the INI section named by str组, and the check boxes and text boxes are
' read back on load.
Imports System.Data.OleDb
Imports System.IO

Partial Public Class Form2_批量导入产品
    Inherits System.Windows.Forms.Form

    Dim str导入的文件100 As String
    ''' <summary>
    ''' Shared between the UI thread and the import thread: the start/stop button and the import's
    ''' completion handler write it, and the import reads it through the stop predicate passed to
    ''' 导入表格行.
    ''' </summary>
    Dim 是否停止批量导入 As Boolean

    ''' <summary>
    ''' Runs on a background thread. It reads the chosen sheet through 读取工作表, binds it to the grid,
    ''' then rebuilds every mapping combo box from the grid's columns and the unit table.
    ''' </summary>
    Public Sub ExcelToDataGridView(ByVal filePath As String, ByVal dgv As DataGridView)
        Try
            ' HDR tells the OLE DB provider whether the first row holds column names; unchecking
            ' the box switches it to NO.
            Dim 标题 As String
            标题 = "HDR"
            If CheckBox1第一行为标题.Checked = False Then
                标题 = "NO"
            End If
            Dim strConnection As String = "provider=Microsoft.Ace.OleDb.12.0;data source=" & filePath & ";Persist Security Info=False;Extended Properties='Excel 12.0;HDR=" & 标题 & ";IMEX=1'"
            If filePath.ToLower.EndsWith(".xls") Then
                strConnection = "provider=Microsoft.Jet.OleDb.4.0;data source=" & filePath & ";Persist Security Info=False;Extended Properties='Excel 8.0;HDR=" & 标题 & ";IMEX=1'"
            End If
            If filePath.ToLower.Contains(".csv") Then
                strConnection = "provider=Microsoft.Jet.OleDb.4.0;data source=" & System.IO.Path.GetDirectoryName(filePath) & ";Persist Security Info=False;Extended Properties='text;HDR=" & 标题 & ";IMEX=1'"
            End If
            Threading.Thread.Sleep(1000)

            ' This runs on the load thread; the controls are read and filled on the UI thread.
            Dim Sheet表名筛选后缀 As String = CStr(Invoke(New Func(Of String)(Function() ComboBox1表名.Text.Trim)))
            Dim dataset As New DataSet
            Dim Strsql As String = "select * from [" & Sheet表名筛选后缀.Replace("]", "") & "$]"
            If filePath.ToLower.Contains(".csv") Then
                Strsql = "select * from [" & Path.GetFileName(filePath).Replace("]", "") & "]"
            End If
            ' 读取工作表 receives the header flag directly, and the returned table becomes the
            ' dataset's only table, bound on the next line.
            dataset.Tables.Add(读取工作表(filePath, Sheet表名筛选后缀, CheckBox1第一行为标题.Checked))
            Threading.Thread.Sleep(100)
            ' Invoke is synchronous, so the grid is already bound when the UI lambda below loops
            ' over its columns.
            Me.Invoke(New 邦定数据委托(AddressOf 邦定数据), dataset.Tables(0))

            ' Everything from here on touches controls, so it runs on the UI thread.
            Invoke(New MethodInvoker(Sub()
                                         Dim str空白 As String = ""
                                         ComboBox产品名称.Items.Clear()


                                         ComboBox产品名称.Items.Clear()
                                         ComboBox拼音编码.Items.Clear()
                                         ComboBox条码.Items.Clear()
                                         ComboBox重量.Items.Clear()

                                         ComboBox单位.Items.Clear()
                                         ComboBox包装方式.Items.Clear()
                                         ComboBox规格.Items.Clear()
                                         ComboBox型号.Items.Clear()
                                         ComboBox产地.Items.Clear()
                                         ComboBox供应商.Items.Clear()
                                         ComboBox材质.Items.Clear()
                                         ComboBox1产品图片地址.Items.Clear()
                                         ComboBox色泽.Items.Clear()

                                         ComboBox成本价.Items.Clear()
                                         ComboBox销售价1.Items.Clear()
                                         ComboBox销售价2.Items.Clear()

                                         ComboBox自定义1.Items.Clear()
                                         ComboBox自定义2.Items.Clear()
                                         ComboBox自定义3.Items.Clear()
                                         ComboBox自定义4.Items.Clear()
                                         ComboBox自定义5.Items.Clear()
                                         ComboBox自定义6.Items.Clear()


                                         ' Each box gets a blank entry at index 0 before any
                                         ' column names. Selecting index 0 later therefore leaves
                                         ' a field unmapped, and 取列值 turns the blank into an empty
                                         ' value.
                                         ComboBox产品名称.Items.Add(str空白)

                                         ComboBox拼音编码.Items.Add(str空白)
                                         ComboBox条码.Items.Add(str空白)
                                         ComboBox重量.Items.Add(str空白)

                                         ComboBox单位.Items.Add(str空白)
                                         ComboBox包装方式.Items.Add(str空白)
                                         ComboBox规格.Items.Add(str空白)
                                         ComboBox型号.Items.Add(str空白)
                                         ComboBox产地.Items.Add(str空白)
                                         ComboBox供应商.Items.Add(str空白)
                                         ComboBox材质.Items.Add(str空白)
                                         ComboBox1产品图片地址.Items.Add(str空白)
                                         ComboBox色泽.Items.Add(str空白)

                                         ComboBox成本价.Items.Add(str空白)
                                         ComboBox销售价1.Items.Add(str空白)
                                         ComboBox销售价2.Items.Add(str空白)

                                         ComboBox自定义1.Items.Add(str空白)
                                         ComboBox自定义2.Items.Add(str空白)
                                         ComboBox自定义3.Items.Add(str空白)
                                         ComboBox自定义4.Items.Add(str空白)
                                         ComboBox自定义5.Items.Add(str空白)
                                         ComboBox自定义6.Items.Add(str空白)

                                         Try

                                             ' Each non-blank, trimmed column name is offered to
                                             ' every box. The boxes for unit, spec, model, origin,
                                             ' supplier and color get it with a letter prefix,
                                             ' which 取列值 strips again.
                                             For i = 0 To DataGridView2批量导入.Columns.Count - 1
                                                 Dim ss As String = DataGridView2批量导入.Columns(i).Name.ToString.Trim
                                                 If ss.Trim <> "" Then
                                                     ComboBox产品名称.Items.Add(ss)

                                                     ComboBox拼音编码.Items.Add(ss)
                                                     ComboBox条码.Items.Add(ss)
                                                     ComboBox重量.Items.Add(ss)

                                                     ' For example, with a column named 单位 the unit box
                                                     ' offers "N:单位", and choosing it makes 取列值 read that
                                                     ' column of each row.
                                                     ComboBox单位.Items.Add("N:" & ss)
                                                     ComboBox包装方式.Items.Add(ss)
                                                     ComboBox规格.Items.Add("T:" & ss)
                                                     ComboBox型号.Items.Add("D:" & ss)
                                                     ComboBox产地.Items.Add("C:" & ss)
                                                     ComboBox供应商.Items.Add("L2:" & ss)
                                                     ComboBox材质.Items.Add(ss)

                                                     ComboBox1产品图片地址.Items.Add(ss)
                                                     ComboBox色泽.Items.Add("S:" & ss)

                                                     ComboBox成本价.Items.Add(ss)
                                                     ComboBox销售价1.Items.Add(ss)
                                                     ComboBox销售价2.Items.Add(ss)

                                                     ComboBox自定义1.Items.Add(ss)
                                                     ComboBox自定义2.Items.Add(ss)
                                                     ComboBox自定义3.Items.Add(ss)
                                                     ComboBox自定义4.Items.Add(ss)
                                                     ComboBox自定义5.Items.Add(ss)
                                                     ComboBox自定义6.Items.Add(ss)

                                                 End If

                                             Next
                                         Catch ex As Exception
                                             WriteErrorLog(ex)
                                         End Try
                                         ' Only the first row of 单位表 is used. Each of its six
                                         ' fields is a "|"-separated list of values that become
                                         ' fixed choices, after a "-自动选择…-" marker entry that 取列值
                                         ' maps to an empty value.
                                         Dim dt单位 As DataTable = 查询表("select 单位名称 as 名称, 包装规格, 等级标准, 工艺颜色, 生产地区, 厂家品牌 from 单位表")
                                         If dt单位.Rows.Count > 0 Then
                                             ComboBox单位.Items.Add("-自动选择0-")
                                             读取数据库字段(dt单位.Rows(0)("名称"), ComboBox单位)

                                             ComboBox规格.Items.Add("-自动选择1-")
                                             读取数据库字段(dt单位.Rows(0)("包装规格"), ComboBox规格)

                                             ComboBox型号.Items.Add("-自动选择1-")
                                             读取数据库字段(dt单位.Rows(0)("等级标准"), ComboBox型号)

                                             ComboBox色泽.Items.Add("-自动选择1-")
                                             读取数据库字段(dt单位.Rows(0)("工艺颜色"), ComboBox色泽)

                                             ComboBox产地.Items.Add("-自动选择1-")
                                             读取数据库字段(dt单位.Rows(0)("生产地区"), ComboBox产地)

                                             ComboBox供应商.Items.Add("-自动选择1-")
                                             读取数据库字段(dt单位.Rows(0)("厂家品牌"), ComboBox供应商)

                                         End If

                                         ' Index 0 is the blank entry added above, so after a
                                         ' reload no field is mapped until the user picks one.
                                         ComboBox产品名称.SelectedIndex = 0
                                         ComboBox拼音编码.SelectedIndex = 0
                                         ComboBox条码.SelectedIndex = 0
                                         ComboBox重量.SelectedIndex = 0

                                         ComboBox单位.SelectedIndex = 0
                                         ComboBox包装方式.SelectedIndex = 0
                                         ComboBox规格.SelectedIndex = 0
                                         ComboBox型号.SelectedIndex = 0
                                         ComboBox产地.SelectedIndex = 0
                                         ComboBox供应商.SelectedIndex = 0
                                         ComboBox材质.SelectedIndex = 0

                                         ComboBox1产品图片地址.SelectedIndex = 0
                                         ComboBox色泽.SelectedIndex = 0

                                         ComboBox成本价.SelectedIndex = 0
                                         ComboBox销售价1.SelectedIndex = 0
                                         ComboBox销售价2.SelectedIndex = 0


                                         ComboBox自定义1.SelectedIndex = 0
                                         ComboBox自定义2.SelectedIndex = 0
                                         ComboBox自定义3.SelectedIndex = 0
                                         ComboBox自定义4.SelectedIndex = 0
                                         ComboBox自定义5.SelectedIndex = 0
                                         ComboBox自定义6.SelectedIndex = 0


                                         ' The sheet box is enabled again only after all the boxes
                                         ' have been refilled.
                                         ComboBox1表名.Enabled = True
                                     End Sub))

        Catch ex As Exception
            ' Failures are only logged; if one occurs before binding, the grid keeps whatever it
            ' showed before.
            WriteErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Splits a "|"-separated string and adds each non-blank part to the box untrimmed. For
    ''' example, "箱|盒||个" adds 箱, 盒 and 个. A blank string adds nothing, and any exception is
    ''' swallowed.
    ''' </summary>
    Public Sub 读取数据库字段(ByVal str As String, ByVal ComboBoxss As ComboBox)
        Try

            If str.Trim <> "" Then
                Dim sp() As String = str.Split("|")
                For i = 0 To sp.Length - 1
                    If sp(i).ToString.Trim <> "" Then

                        ComboBoxss.Items.Add(sp(i))
                    End If

                Next

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Saves the header choice under the same key that Load reads, then reloads the sheet so the
    ''' grid and boxes reflect the new header setting.
    ''' </summary>
    Private Sub CheckBox1第一行为标题_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1第一行为标题.Click
        Try
            WriteIniValue(str组, "批量导入产品第一行是否标题", CheckBox1第一行为标题.Checked, IniPath)
            Button1重新读取_Click(Button1重新读取, Nothing)
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' One button both starts and stops; its caption decides which. Any caption other than "停止批量导入"
    ''' starts an import.
    ''' </summary>
    Private Sub Button1确定开始批量导入_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1确定开始批量导入.Click
        Try
            If Button1确定开始批量导入.Text.Trim <> "停止批量导入" Then
                For i = 0 To DataGridView2批量导入.Columns.Count - 1
                    ' Column header texts and names are trimmed before the import thread reads the
                    ' grid.
                    DataGridView2批量导入.Columns(i).HeaderText = DataGridView2批量导入.Columns(i).HeaderText.Trim
                    DataGridView2批量导入.Columns(i).Name = DataGridView2批量导入.Columns(i).Name.Trim
                Next
                PictureBox1雷达效果.Visible = True
                ' If RowCount is 0 the ProgressBar setter throws on a negative maximum; the catch
                ' logs it and no thread starts.
                ProgressBar1.Maximum = DataGridView2批量导入.RowCount - 1
                Dim thread As Threading.Thread = New Threading.Thread(AddressOf 开始导出数据)
                thread.IsBackground = True
                是否停止批量导入 = False
                ' The flag is cleared before Start, because a previous run's completion handler
                ' leaves it True and the new thread would otherwise stop at once.
                thread.Start()
                Button1确定开始批量导入.Text = "停止批量导入"

            Else
                ' Stopping only raises the flag; the import thread notices it through its
                ' predicate, and the completion handler then restores the button.
                Button1确定开始批量导入.Text = "开始批量导入"
                是否停止批量导入 = True
            End If
        Catch ex As Exception
            WriteErrorLog(ex)
        End Try
    End Sub

    ''' <summary>本窗体在配置文件中的节。</summary>
    Dim str组 As String = "批量导入产品"

    ''' <summary>
    ''' Used with Invoke so the grid's DataSource is set on the UI thread rather than on the loading
    ''' thread.
    ''' </summary>
    Delegate Sub 邦定数据委托(ByVal 表 As DataTable)

    Private Sub 邦定数据(ByVal 表 As DataTable)
        DataGridView2批量导入.DataSource = 表
    End Sub

    ''' <summary>
    ''' Fills ComboBox1表名 with the sheet names of the given file through 列出工作表.
    ''' </summary>
    Private Sub GetExcelTableNames(ByVal 文件 As String)
        列出工作表(ComboBox1表名, 文件)
    End Sub

    ''' <summary>填产品分类下拉框，读回上次的设置。</summary>
    Private Sub Form2_批量导入产品_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The default item has key "0"; the import later stores the display text 文字 of the
        ' selected item, not its key.
        ComboBox所属分类.Items.Add(New 下拉项目("0", "无分类"))
        加载列表到控件(ComboBox所属分类, 0, "分类")
        ComboBox所属分类.SelectedIndex = 0
        For Each 勾选 As CheckBox In {CheckBox1第一行为标题, CheckBox1批量导入判断_条码, CheckBox1批量导入判断_拼音编码, CheckBox1批量导入判断_商品名称}
            ' The header box uses the fixed key that its Click handler writes; the other boxes use
            ' their control names, matching what the import thread saves.
            Dim 值 As String = ReadIniValue(str组, If(勾选 Is CheckBox1第一行为标题, "批量导入产品第一行是否标题", 勾选.Name), "", IniPath)
            ' An absent setting leaves the designer state. Stored values are "True"/"False" from
            ' CStr, which CBool reads back.
            If 值 <> "" Then 勾选.Checked = CBool(值)
        Next
        ' Each box's current text is passed as the default, so a missing key leaves it unchanged.
        For Each 框 As TextBox In {TextBox1EXCEL文件地址, TextBox1产品图片前缀, TextBox1产品图片后缀}
            框.Text = ReadIniValue(str组, 框.Name, 框.Text, IniPath)
        Next
    End Sub

    Private Sub Button1重新读取_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1重新读取.Click
        ' The reload runs 导入数据1 on a background thread, so the form stays responsive while the
        ' sheet is read.
        Dim 线程 As New Threading.Thread(AddressOf 导入数据1) With {.IsBackground = True}
        线程.Start()
    End Sub

    ''' <summary>产品表的列与为它选择表格列（或固定值）的下拉框。</summary>
    Private Function 列对应() As Dictionary(Of String, ComboBox)
        ' Keys are product-table column names; a new dictionary is built on every call. Note that
        ' 销售价 maps to ComboBox销售价1.
        Return New Dictionary(Of String, ComboBox) From {{"产品名称", ComboBox产品名称}, {"拼音编码", ComboBox拼音编码}, {"条码", ComboBox条码},
            {"重量", ComboBox重量}, {"单位", ComboBox单位}, {"包装方式", ComboBox包装方式}, {"规格", ComboBox规格}, {"型号", ComboBox型号},
            {"产地", ComboBox产地}, {"供应商", ComboBox供应商}, {"材质", ComboBox材质}, {"产品图片", ComboBox1产品图片地址}, {"色泽", ComboBox色泽},
            {"成本价", ComboBox成本价}, {"销售价", ComboBox销售价1}, {"销售价2", ComboBox销售价2}, {"自定义1", ComboBox自定义1},
            {"自定义2", ComboBox自定义2}, {"自定义3", ComboBox自定义3}, {"自定义4", ComboBox自定义4}, {"自定义5", ComboBox自定义5}, {"自定义6", ComboBox自定义6}}
    End Function

    ''' <summary>按上次导入时保存的选择，重新选中各下拉框的表格列。</summary>
    Private Sub 读取列记录()
        读回列对应(str组, 列对应())
    End Sub

    ''' <summary>
    ''' 一个下拉框的选择在一行中的值：表格列（可带 N: T: D: C: L2: S: 前缀）取该列，"-自动选择…-" 为空，
    ''' 其他（从可选值中选的）是对每行都一样的固定值。
    ''' </summary>
    Private Shared Function 取列值(ByVal 选择 As String, ByVal 行 As DataRow) As String
        ' The empty prefix is tried first, so a selection that is itself a column name wins.
        ' Otherwise, "T:规格" with a column 规格 fails the empty-prefix check, fails "N:", then
        ' matches "T:" and returns that row's 规格 value trimmed.
        For Each 前缀 As String In {"", "N:", "T:", "D:", "C:", "L2:", "S:"}
            ' The length test stops a bare prefix such as "N:" from matching a column with an
            ' empty name.
            If 选择.StartsWith(前缀) AndAlso 选择.Length > 前缀.Length AndAlso 行.Table.Columns.Contains(选择.Substring(前缀.Length)) Then Return 行(选择.Substring(前缀.Length)).ToString.Trim
        Next
        ' No column matched. The blank entry yields "" and so does any "-自动选择…-" marker; anything
        ' else, such as a value picked from the unit table list, is returned as a constant for
        ' every row.
        Return If(选择.StartsWith("-自动选择"), "", 选择.Trim)
    End Function

    ''' <summary>
    ''' 导入线程：把表格的每一行按列对应插入产品表（所属分类为选中的分类，图片名加上前缀后缀，没有拼音编码时由名称算出），
    ''' 按勾选跳过条码、拼音编码或产品名称重复的行，显示进度，按下停止时停下；导入完成后窗口以 OK 关闭。
    ''' </summary>
    Private Sub 开始导出数据()
        ' Starts at zero so the completion message still has numbers if the import throws.
        Dim 结果 As Integer() = {0, 0}
        Try
            ' The mapping is saved before importing, so it is kept even if the import fails or is
            ' stopped.
            Dim 对应 As Dictionary(Of String, ComboBox) = 列对应()
            记下列对应(str组, 对应)
            For Each 控件 As Control In {CheckBox1批量导入判断_条码, CheckBox1批量导入判断_拼音编码, CheckBox1批量导入判断_商品名称, TextBox1EXCEL文件地址, TextBox1产品图片前缀, TextBox1产品图片后缀}
                ' Check boxes are stored as "True"/"False" and text boxes as their text, the form
                ' Load reads back.
                WriteIniValue(str组, 控件.Name, If(TypeOf 控件 Is CheckBox, CStr(CType(控件, CheckBox).Checked), 控件.Text), IniPath)
            Next
            ' Only the checked fields are sent as duplicate keys; with none checked the list is
            ' empty.
            Dim 查重 As New List(Of String)
            If CheckBox1批量导入判断_条码.Checked Then 查重.Add("条码")
            If CheckBox1批量导入判断_拼音编码.Checked Then 查重.Add("拼音编码")
            If CheckBox1批量导入判断_商品名称.Checked Then 查重.Add("产品名称")
            结果 = 导入表格行(CType(DataGridView2批量导入.DataSource, DataTable), "产品表",
                Function(行)
                    ' Each product column gets the value that 取列值 derives from its box's current
                    ' text and this row.
                    Dim 值 As Dictionary(Of String, String) = 对应.ToDictionary(Function(项) 项.Key, Function(项) 取列值(项.Value.Text, 行))
                    ' An unmapped or empty 拼音编码 is computed from the product name.
                    If 值("拼音编码") = "" Then 值("拼音编码") = 获取拼音编码(值("产品名称"))
                    ' Prefix and suffix are added only to a non-empty picture value. For example,
                    ' prefix "img/", cell "A01" and suffix ".jpg" give "img/A01.jpg".
                    If 值("产品图片") <> "" Then 值("产品图片") = TextBox1产品图片前缀.Text & 值("产品图片") & TextBox1产品图片后缀.Text
                    值("所属分类") = CType(ComboBox所属分类.SelectedItem, 下拉项目).文字
                    ' 所属分类 is the selected category's display text, for example 无分类 for the
                    ' default item.
                    Return 值
                End Function, "产品名称", 查重, Function() 是否停止批量导入,
                ProgressBar1, Label25导入状态)
        Catch ex As Exception
            WriteErrorLog(ex)
        End Try
        ' Runs on the UI thread after the import ends, whether it finished, was stopped or threw.
        ' Result slot 0 is reported as imported rows and slot 1 as skipped duplicates.
        Invoke(New MethodInvoker(Sub()
                                     PictureBox1雷达效果.Visible = False
                                     Button1确定开始批量导入.Text = "确定开始批量导入"
                                     提示信息("批量导入完成：导入 " & 结果(0) & " 条，跳过重复 " & 结果(1) & " 条。")
                                     ' A stopped import leaves the flag True, so the form stays
                                     ' open. A completed one sets DialogResult to OK, which closes
                                     ' a modally shown form. The flag is then set True, and the
                                     ' next start clears it again.
                                     If Not 是否停止批量导入 Then DialogResult = DialogResult.OK
                                     是否停止批量导入 = True
                                 End Sub))
    End Sub

End Class
