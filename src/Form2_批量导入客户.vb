' Loads a worksheet or table file into a grid and lets the user import its rows as customer
' records. A background thread runs ExcelToDataGridView, which reads the table named in
' ComboBox1表名, binds it to DataGridView2批量导入 through Invoke, and fills every field-mapping combo
' with a blank entry followed by the grid's column names. The user picks a column for each
' customer field. The start button then launches 开始导出数据 on another thread. That method saves the
' mappings and duplicate-check choices to the ini file, builds each row's values through 列对应, and
' passes them to 导入表格行. The flag 程序已经停止 is shared by both threads, so the same button can cancel a
' running import.
Partial Public Class Form2_批量导入客户
    Inherits System.Windows.Forms.Form

    Dim 软件安装路径 As String
    ''' <summary>
    ''' Shared between the UI thread and the import thread: the start branch sets it False just
    ''' before the thread starts, and both cancel and the import's own completion set it True;
    ''' 开始导出数据 exposes it to 导入表格行 through a lambda, so each read sees the current value.
    ''' </summary>
    Dim 程序已经停止 As Boolean

    ''' <summary>
    ''' Reads the selected table and binds it to the grid, then rebuilds the 22 mapping combos so
    ''' each holds "" followed by every non-blank column name; failures at any step go to 错误处理.
    ''' </summary>
    Public Sub ExcelToDataGridView(ByVal filePath As String, ByVal dgv As DataGridView)
        Try
            Dim 标题 As String = "HDR=YES"
            If Me.CheckBox1第一行为标题.Checked = False Then 标题 = "HDR=NO"
            'HDR=Yes代表需要表头;HDR=No代表不需要表头
            Dim strCon As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + filePath + ";Extended Properties=""Excel 8.0;" & 标题 & """"
            If filePath.Contains(".xlsx") = True Then strCon = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + filePath + ";Extended Properties=""Excel 8.0;" & 标题 & """"
            If filePath.ToLower.Contains(".dbf") = True Then strCon = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + System.IO.Path.GetDirectoryName(filePath) + ";Extended Properties=DBase III;" & 标题 & ""
            System.Threading.Thread.Sleep(1000)
            ' This runs on the load thread; the controls are read and filled on the UI thread.
            Dim 表名 As String = CStr(Invoke(New Func(Of String)(Function() ComboBox1表名.Text.Trim)))
            Dim ds As New DataSet
            Dim strSql = "select * from [" & 表名 & "$]"
            If filePath.ToLower.Contains(".dbf") = True Then strSql = "select * from " & System.IO.Path.GetFileName(filePath)
            ' The table returned by 读取工作表 is the only one added to ds, so it is the ds.Tables(0)
            ' bound below; the header flag comes straight from the checkbox.
            ds.Tables.Add(读取工作表(filePath, 表名, CheckBox1第一行为标题.Checked))
            System.Threading.Thread.Sleep(100)
            ' Invoke is synchronous, so the grid's DataSource is set, and its columns exist,
            ' before the lambda below reads the column names.
            Invoke(New 邦定数据委托(AddressOf 邦定数据), New Object() {ds.Tables(0)})
            Invoke(New MethodInvoker(Sub()
                                         Dim 空 As String = ""
                                         ' Clearing first means a reload replaces the earlier
                                         ' sheet's column names instead of appending to them.
                                         ComboBox客户名称.Items.Clear()
                                         ComboBox拼音编码.Items.Clear()
                                         ComboBox联系人.Items.Clear()
                                         ComboBox手机.Items.Clear()
                                         ComboBox传真.Items.Clear()
                                         ComboBox电话.Items.Clear()
                                         ComboBoxQQ.Items.Clear()
                                         ComboBoxEmail.Items.Clear()
                                         ComboBox网站.Items.Clear()
                                         ComboBox备注.Items.Clear()
                                         ComboBox地址.Items.Clear()
                                         ComboBox法人代表.Items.Clear()

                                         ComboBox银行帐号.Items.Clear()
                                         ComboBox开户银行.Items.Clear()
                                         ComboBox开户名称.Items.Clear()
                                         ComboBox注册资金.Items.Clear()

                                         ComboBox自定义1.Items.Clear()
                                         ComboBox自定义2.Items.Clear()
                                         ComboBox自定义3.Items.Clear()
                                         ComboBox自定义4.Items.Clear()
                                         ComboBox自定义5.Items.Clear()
                                         ComboBox自定义6.Items.Clear()

                                         ' The blank item at index 0 means "no column". In 开始导出数据
                                         ' a combo whose Text is "" is not a table column, so that
                                         ' field gets "".
                                         ComboBox客户名称.Items.Add(空)
                                         ComboBox拼音编码.Items.Add(空)
                                         ComboBox联系人.Items.Add(空)
                                         ComboBox手机.Items.Add(空)
                                         ComboBox传真.Items.Add(空)
                                         ComboBox电话.Items.Add(空)
                                         ComboBoxQQ.Items.Add(空)
                                         ComboBoxEmail.Items.Add(空)
                                         ComboBox网站.Items.Add(空)
                                         ComboBox备注.Items.Add(空)
                                         ComboBox地址.Items.Add(空)
                                         ComboBox法人代表.Items.Add(空)

                                         ComboBox银行帐号.Items.Add(空)
                                         ComboBox开户银行.Items.Add(空)
                                         ComboBox开户名称.Items.Add(空)
                                         ComboBox注册资金.Items.Add(空)

                                         ComboBox自定义1.Items.Add(空)
                                         ComboBox自定义2.Items.Add(空)
                                         ComboBox自定义3.Items.Add(空)
                                         ComboBox自定义4.Items.Add(空)
                                         ComboBox自定义5.Items.Add(空)
                                         ComboBox自定义6.Items.Add(空)

                                         Try
                                             ' Example: a table with columns 名称 and 电话 leaves
                                             ' every combo holding "", "名称", "电话", in that order.
                                             For i = 0 To DataGridView2批量导入.Columns.Count - 1
                                                 Dim ss As String = DataGridView2批量导入.Columns(i).Name.ToString.Trim() '取表头的标题
                                                 If ss.Trim <> "" Then
                                                     ComboBox客户名称.Items.Add(ss)
                                                     ComboBox拼音编码.Items.Add(ss)
                                                     ComboBox联系人.Items.Add(ss)
                                                     ComboBox手机.Items.Add(ss)
                                                     ComboBox传真.Items.Add(ss)
                                                     ComboBox电话.Items.Add(ss)
                                                     ComboBoxQQ.Items.Add(ss)
                                                     ComboBoxEmail.Items.Add(ss)
                                                     ComboBox网站.Items.Add(ss)
                                                     ComboBox备注.Items.Add(ss)
                                                     ComboBox地址.Items.Add(ss)
                                                     ComboBox法人代表.Items.Add(ss)

                                                     ComboBox银行帐号.Items.Add(ss)
                                                     ComboBox开户银行.Items.Add(ss)
                                                     ComboBox开户名称.Items.Add(ss)
                                                     ComboBox注册资金.Items.Add(ss)

                                                     ComboBox自定义1.Items.Add(ss)
                                                     ComboBox自定义2.Items.Add(ss)
                                                     ComboBox自定义3.Items.Add(ss)
                                                     ComboBox自定义4.Items.Add(ss)
                                                     ComboBox自定义5.Items.Add(ss)
                                                     ComboBox自定义6.Items.Add(ss)
                                                 End If
                                             Next
                                         Catch ex As Exception
                                             错误处理(ex)
                                         End Try

                                         ' Index 0 always exists because the blank was added to
                                         ' every list, even when the table has no columns.
                                         Me.ComboBox客户名称.SelectedIndex = 0
                                         Me.ComboBox拼音编码.SelectedIndex = 0
                                         Me.ComboBox联系人.SelectedIndex = 0
                                         Me.ComboBox手机.SelectedIndex = 0
                                         Me.ComboBox传真.SelectedIndex = 0
                                         Me.ComboBox电话.SelectedIndex = 0
                                         Me.ComboBoxQQ.SelectedIndex = 0
                                         Me.ComboBoxEmail.SelectedIndex = 0
                                         Me.ComboBox网站.SelectedIndex = 0
                                         Me.ComboBox备注.SelectedIndex = 0
                                         Me.ComboBox地址.SelectedIndex = 0
                                         Me.ComboBox法人代表.SelectedIndex = 0


                                         Me.ComboBox银行帐号.SelectedIndex = 0
                                         Me.ComboBox开户银行.SelectedIndex = 0
                                         Me.ComboBox开户名称.SelectedIndex = 0
                                         Me.ComboBox注册资金.SelectedIndex = 0


                                         Me.ComboBox自定义1.SelectedIndex = 0
                                         Me.ComboBox自定义2.SelectedIndex = 0
                                         Me.ComboBox自定义3.SelectedIndex = 0
                                         Me.ComboBox自定义4.SelectedIndex = 0
                                         Me.ComboBox自定义5.SelectedIndex = 0
                                         Me.ComboBox自定义6.SelectedIndex = 0
                                         ' The sheet selector is enabled again once the grid and
                                         ' lists are rebuilt.
                                         ComboBox1表名.Enabled = True
                                     End Sub))
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Splits a "|"-separated string and appends each piece whose trimmed form is non-blank,
    ''' without trimming it or clearing the list first. Example: "A| |B" adds "A" and "B". A blank
    ''' string adds nothing, and any exception, including a Nothing string, is swallowed.
    ''' </summary>
    Public Sub 读取数据库字段(ByVal str As String, ByVal ComboBoxss As ComboBox)
        Try
            If str.Trim <> "" Then
                Dim A() As String = str.Split("|"c)
                For i = 0 To A.Length - 1
                    If A(i).ToString.Trim <> "" Then ComboBoxss.Items.Add(A(i))
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Saves the header checkbox state to the ini section, then calls the reload handler, which
    ''' starts 导入数据1 on a new background thread; errors are swallowed.
    ''' </summary>
    Private Sub CheckBox1第一行为标题_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1第一行为标题.Click
        Try
            WriteIniValue("(批量导入客户列的设置)", "键是否已经设置", CStr(Me.CheckBox1第一行为标题.Checked), IniPath)
            Button1重新读取_Click(Button1重新读取, Nothing)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The button toggles on its own Text: any text other than "放弃批量导入客户" starts an import, and
    ''' that text cancels one.
    ''' </summary>
    Private Sub Button1确定开始批量导入_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1确定开始批量导入.Click
        Try
            If Me.Button1确定开始批量导入.Text.Trim <> "放弃批量导入客户" Then
                For i = 0 To DataGridView2批量导入.Columns.Count - 1
                    DataGridView2批量导入.Columns(i).HeaderText = DataGridView2批量导入.Columns(i).HeaderText.Trim()
                    DataGridView2批量导入.Columns(i).Name = DataGridView2批量导入.Columns(i).Name.Trim()
                Next
                Me.PictureBox1雷达效果.Visible = True
                ' With 101 grid rows the bar runs 0 to 100. A RowCount of 0 gives -1, which
                ' ProgressBar.Maximum rejects with ArgumentOutOfRangeException; the Catch below
                ' handles it before any thread starts.
                Me.ProgressBar1.Maximum = Me.DataGridView2批量导入.RowCount - 1
                Dim t As New System.Threading.Thread(AddressOf 开始导出数据)
                t.IsBackground = True
                程序已经停止 = False
                t.Start()
                ' Setting the Text after starting sends the next click into the cancel branch.
                Me.Button1确定开始批量导入.Text = "放弃批量导入客户"
            Else
                ' Cancelling only raises the flag; the thread runs until the stop function is
                ' polled, and its closing Invoke also resets this text.
                Me.Button1确定开始批量导入.Text = "确定开始批量导入"
                程序已经停止 = True
            End If
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Dim intKCFruschck As Integer = 0
    Dim _bool是正在导入数据 As Boolean = False
    Dim _b判断网络连接是否可以 As Boolean = False

    Delegate Sub 邦定数据委托(ByVal 表 As DataTable)

    ''' <summary>
    ''' Called through Invoke from ExcelToDataGridView so the DataSource is assigned on the UI
    ''' thread.
    ''' </summary>
    Private Sub 邦定数据(ByVal 表 As DataTable)
        DataGridView2批量导入.DataSource = 表
    End Sub

    ''' <summary>把文件中的工作表列进 ComboBox1表名，选中第一个。</summary>
    Private Sub GetExcelTableNames(ByVal 文件 As String)
        列出工作表(ComboBox1表名, 文件)
    End Sub

    Private Sub Button1重新读取_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1重新读取.Click
        ' A background thread does not keep the process alive once the foreground threads end.
        Dim 线程 As New System.Threading.Thread(AddressOf 导入数据1) With {.IsBackground = True}
        线程.Start()
    End Sub

    ''' <summary>客户资料表的列与为它选择表格列的下拉框。</summary>
    Private Function 列对应() As Dictionary(Of String, ComboBox)
        ' The keys are not always the combo names: "邮箱" uses ComboBoxEmail, "送货地址" uses
        ' ComboBox地址, and "银行开户名称" uses ComboBox开户名称. Each call builds a new dictionary.
        Return New Dictionary(Of String, ComboBox) From {{"客户名称", ComboBox客户名称}, {"拼音编码", ComboBox拼音编码}, {"联系人", ComboBox联系人},
            {"手机", ComboBox手机}, {"传真", ComboBox传真}, {"电话", ComboBox电话}, {"QQ", ComboBoxQQ}, {"邮箱", ComboBoxEmail}, {"网站", ComboBox网站},
            {"备注", ComboBox备注}, {"送货地址", ComboBox地址}, {"法人代表", ComboBox法人代表}, {"银行帐号", ComboBox银行帐号}, {"开户银行", ComboBox开户银行},
            {"银行开户名称", ComboBox开户名称}, {"注册资金", ComboBox注册资金}, {"自定义1", ComboBox自定义1}, {"自定义2", ComboBox自定义2},
            {"自定义3", ComboBox自定义3}, {"自定义4", ComboBox自定义4}, {"自定义5", ComboBox自定义5}, {"自定义6", ComboBox自定义6}}
    End Function

    ''' <summary>按上次导入时保存的选择，为各列下拉框重新选中表格列。</summary>
    Private Sub 读取列记录()
        读回列对应("(批量导入客户列的设置)", 列对应())
    End Sub

    ''' <summary>
    ''' 导入线程：把表格的每一行按列对应插入客户资料表，按勾选跳过客户名称、联系人或电话重复的行，
    ''' 显示进度，按下放弃时停下。
    ''' </summary>
    Private Sub 开始导出数据()
        ' Starts at {0, 0}, so if anything throws before 导入表格行 returns, the closing message
        ' reports 0 imported and 0 skipped.
        Dim 结果 As Integer() = {0, 0}
        Try
            ' Built once and used both for saving the mappings and by the row lambda for every
            ' row.
            Dim 对应 As Dictionary(Of String, ComboBox) = 列对应()
            记下列对应("(批量导入客户列的设置)", 对应)
            ' These settings are written before the import, so they persist even if it fails.
            WriteIniValue("(批量导入客户列的设置)", "键判断客户名称重复", CheckBox1批量导入判断_客户名称.Checked, IniPath)
            WriteIniValue("(批量导入客户列的设置)", "键判断联系人重复", CheckBox1批量导入判断_联系人.Checked, IniPath)
            WriteIniValue("(批量导入客户列的设置)", "键判断电话重复", CheckBox1批量导入判断_电话.Checked, IniPath)
            WriteIniValue("(批量导入客户列的设置)", "键保存好的EXCEL文件地址", TextBox1EXCEL文件地址.Text.Trim, IniPath)
            ' Lists the fields to check for duplicates and stays empty when no box is ticked.
            ' Example: name and phone ticked gives {"客户名称", "电话"}.
            Dim 查重 As New List(Of String)
            If CheckBox1批量导入判断_客户名称.Checked Then 查重.Add("客户名称")
            If CheckBox1批量导入判断_联系人.Checked Then 查重.Add("联系人")
            If CheckBox1批量导入判断_电话.Checked Then 查重.Add("电话")
            ' The table bound by 邦定数据; a DataSource that is not a DataTable throws
            ' InvalidCastException, which the Catch below logs.
            Dim 表 As DataTable = CType(DataGridView2批量导入.DataSource, DataTable)
            结果 = 导入表格行(表, "客户资料表",
                Function(行)
                    ' For each mapping, the combo's Text names a column. If the table has that
                    ' column, the field gets the trimmed cell; otherwise it gets "". Example:
                    ' ComboBox手机 showing "Mobile", with a Mobile column present, gives 值("手机") =
                    ' that cell trimmed.
                    Dim 值 As Dictionary(Of String, String) = 对应.ToDictionary(Function(项) 项.Key, Function(项) If(表.Columns.Contains(项.Value.Text), 行(项.Value.Text).ToString.Trim, ""))
                    值("公司类型") = ComboBox公司类型.Text
                    值("所属分类") = If(TypeOf ComboBox所属分类.SelectedItem Is 下拉项目, CType(ComboBox所属分类.SelectedItem, 下拉项目).值, "0")
                    值("业务员ID") = If(TypeOf ComboBox所属业务员.SelectedItem Is 下拉项目, CType(ComboBox所属业务员.SelectedItem, 下拉项目).值, "0")
                    ' Handed to 导入表格行, along with "客户名称", the duplicate fields, the stop check,
                    ' and the progress controls.
                    Return 值
                End Function, "客户名称", 查重, Function() 程序已经停止,
                ProgressBar1, Label25导入状态)
        Catch ex As Exception
            ' Errors here go to WriteErrorLog instead of 错误处理; the UI reset below runs either way
            ' because it sits outside the Try.
            WriteErrorLog(ex)
        End Try
        ' Back on the UI thread, the form hides the animation, raises the stop flag, and reports
        ' 结果(0) as imported and 结果(1) as skipped duplicates.
        Invoke(New MethodInvoker(Sub()
                                     PictureBox1雷达效果.Visible = False
                                     ' The button is reset whether the import finished or was
                                     ' cancelled, so the next click starts a new import.
                                     Button1确定开始批量导入.Text = "确定开始批量导入"
                                     程序已经停止 = True
                                     提示信息("批量导入完成：导入 " & 结果(0) & " 条，跳过重复 " & 结果(1) & " 条。")
                                 End Sub))
    End Sub

End Class
