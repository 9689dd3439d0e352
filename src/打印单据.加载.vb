' Builds the order form when it opens and restores saved settings from the INI file: formula,
' print size and offsets, print mode, number prefix, template, preparer and paper size. Missing
' print mode and paper size are given defaults and written back. When 修改 is True and 修改订单id is
' positive, the form is filled from that 订单 row, its 客户资料 and 业务员 rows, and its 详情 lines.
' Otherwise a new order is prepared from the 设置 table and the chosen template. Both paths then
' build the column-visibility menu and arrange the product columns. Exceptions reaching the outer
' handler go to 错误处理.
Imports System.Text.RegularExpressions

Partial Public Class 打印单据
    Inherits Form

    Private Sub 打印单据_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' The form stays disabled for the whole load so the user cannot act on half-filled
            ' controls. The matching re-enable sits after the outer Try, so it also runs after an
            ' error.
            Me.Enabled = False
            Call 设置窗体标题(Me.Handle, Me.Text)

            Try
                ' A failure in 重命名列 is dropped silently, and the load goes on with the columns
                ' unchanged.
                Call 重命名列()
            Catch ex As Exception

            End Try

            Button1向下滚动.Visible = True
            Button1向下滚动.Tag = ("恢复默认")
            ' The X value is centred on the group box, and Width / 2 is floating division. The
            ' Point conversion rounds it to even, so with X 10 and Width 301 the result is 160.5
            ' and becomes 160.
            Button1向下滚动.Location = New Point(GroupBox1自定义字段.Location.X + (GroupBox1自定义字段.Width / 2), GroupBox1自定义字段.Location.Y + 8)
            Button1向下滚动.Size = New Size(106, 10)
            Button1向下滚动.Anchor = AnchorStyles.Top
            Button1向下滚动.Image = My.Resources.向下滚动_Down_18px_16px_535054_easyicon_net
            Button1向下滚动.FlatStyle = FlatStyle.Popup
            AddHandler Button1向下滚动.Click, AddressOf Button1向下滚动_Click
            Panel2自定义字段.Controls.Add(Button1向下滚动)
            ' Index 0 puts the button at the top of the panel's z-order, so it draws over the
            ' panel's other controls.
            Panel2自定义字段.Controls.SetChildIndex(Button1向下滚动, 0)

            自定义字段开始滚动 = True
            Call 显示隐藏自定义字段()
            Try
                Call 控件显示隐藏()
            Catch ex As Exception

            End Try
            ' The stored text is converted implicitly to an Integer index. Non-numeric text or an
            ' index outside the item list throws, which ends the load in the outer handler.
            If ReadIniValue("计算方式", "计算公式", "", IniPath).ToString <> "" Then
                ComboBox1计算公式.SelectedIndex = ReadIniValue("计算方式", "计算公式", "", IniPath).ToString
            Else
                ComboBox1计算公式.SelectedIndex = 0
            End If
            ' Each INI key is read twice. A blank value leaves the textbox with its design-time
            ' text.
            If ReadIniValue("打印尺寸", "宽", "", IniPath).ToString <> "" Then TextBox1打印尺寸宽.Text = ReadIniValue("打印尺寸", "宽", "", IniPath).ToString
            If ReadIniValue("打印尺寸", "高", "", IniPath).ToString <> "" Then TextBox1打印尺寸高.Text = ReadIniValue("打印尺寸", "高", "", IniPath).ToString
            If ReadIniValue("打印尺寸", "左移", "", IniPath).ToString <> "" Then TextBox1左移.Text = ReadIniValue("打印尺寸", "左移", "", IniPath).ToString
            If ReadIniValue("打印尺寸", "上移", "", IniPath).ToString <> "" Then TextBox1上移.Text = ReadIniValue("打印尺寸", "上移", "", IniPath).ToString
            If ReadIniValue("打印尺寸", "Excel模板产品名称宽度", "", IniPath).ToString <> "" Then TextBox1Excel模板产品名称宽度.Text = ReadIniValue("打印尺寸", "Excel模板产品名称宽度", "", IniPath).ToString
            ' A stored mode is matched by text. With no stored mode, the first item is chosen and
            ' saved, so the next load finds a value.
            If ReadIniValue("打印", "打印方式", "", IniPath).ToString <> "" Then
                ComboBox1打印方式.Text = ReadIniValue("打印", "打印方式", "", IniPath).ToString.Trim
            Else
                ComboBox1打印方式.SelectedIndex = 0
                Call WriteIniValue("打印", "打印方式", ComboBox1打印方式.Text.Trim, IniPath)
            End If

            If ReadIniValue("公司", "单号前缀", "", IniPath).ToString <> "" Then TextBox1单号前缀.Text = ReadIniValue("公司", "单号前缀", "", IniPath).ToString
            If ReadIniValue("打印", "打印模板", "", IniPath).ToString <> "" Then TextBox1打印模板.Text = ReadIniValue("打印", "打印模板", "", IniPath).ToString
            ' The check ignores case and also matches .xlsx names. It turns on the Excel settings
            ' panel and the custom-label binding button.
            If TextBox1打印模板.Text.Trim.ToLower.Contains(".xls") Then
                Panel2xls设置.Visible = True
                Button1邦定自定义标签.Visible = True
            Else
                Panel2xls设置.Visible = False
                Button1邦定自定义标签.Visible = False
            End If
            Call 报表隐藏()
            If ReadIniValue("打印", "制表人", "", IniPath).ToString <> "" Then TextBox1制表人.Text = ReadIniValue("打印", "制表人", "", IniPath).ToString

            ' A missing paper size becomes A4 and is saved at once.
            If ReadIniValue("纸张", "纸张大小", "", IniPath).ToString <> "" Then
                ComboBox1纸张大小选择.Text = ReadIniValue("纸张", "纸张大小", "", IniPath).ToString
            Else
                ComboBox1纸张大小选择.Text = "A4"
                Call WriteIniValue("纸张", "纸张大小", ComboBox1纸张大小选择.Text.Trim, IniPath)
            End If
            ' The size panel appears only for this exact text, so any other or unknown text hides
            ' it.
            If ComboBox1纸张大小选择.Text = "自定义纸张大小" Then
                Panel2纸张尺寸.Visible = True
            Else
                Panel2纸张尺寸.Visible = False
            End If
            Me.Refresh()
            Call 读取公司资料()
            Call 读取业务员()
            ' The edit path needs both conditions. A 修改 flag with an id of zero or less falls
            ' through to the new-order path.
            If 修改 = True And 修改订单id > 0 Then
                当前订单id = 修改订单id
                Dim dt As DataTable = 查询表("select * from 订单 where ID=" & 修改订单id)
                If dt.Rows.Count > 0 Then
                    For Each dr As DataRow In dt.Rows
                        Dim 客户编码 As String = dr("客户id").ToString
                        RichTextBox1自定义字段.Text = dr("自定义").ToString
                        ' A template stored on the order replaces the one just loaded from the INI
                        ' file, but only in the textbox for this form.
                        If dr("打印模板").ToString.Trim <> "" Then
                            TextBox1打印模板.Text = dr("打印模板").ToString
                            If My.Computer.FileSystem.FileExists(默认模板地址 & "\" & TextBox1打印模板.Text.Trim) Then
                                Dim 文件 As String = My.Computer.FileSystem.ReadAllText(默认模板地址 & "\" & TextBox1打印模板.Text.Trim)
                                文件 = 去除内容(文件, 取标记("else"))
                                Try
                                    ' The block between two @信息陈列@ markers is a comma list of
                                    ' n=header pairs, each renaming grid column 自定义字段n. For
                                    ' example, 1=颜色,2=尺码 gives 自定义字段1 the header 颜色 and 自定义字段2 the
                                    ' header 尺码. An item without = or naming no existing column
                                    ' throws, which skips the remaining items and goes to 错误处理.
                                    Dim str1 As String = GetBetween("@" & "信息陈列@", "@" & "信息陈列@", 文件)
                                    For Each xin As String In str1.Split(",")
                                        Dim 项 As String = xin.ToString.Trim
                                        If 项 <> "" Then
                                            If 项.Split("=")(0).Trim <> "" And 项.Split("=")(1).Trim <> "" Then
                                                DataGridView1产品列表.Columns("自定义字段" & 项.Split("=")(0).Trim).HeaderText = 项.Split("=")(1)
                                            End If
                                        End If
                                    Next
                                Catch ex As Exception
                                    错误处理(ex)
                                End Try
                            End If
                        End If
                        ' Each amount is reset to 0 first, so a blank database value shows 0
                        ' rather than the previous text.
                        TextBox1运费.Text = "0"
                        If dr("运费").ToString.Trim <> "" Then
                            TextBox1运费.Text = 小数点后两位(Convert.ToDouble(dr("运费").ToString))
                        End If
                        TextBox1优惠.Text = "0"
                        If dr("优惠").ToString.Trim <> "" Then
                            TextBox1优惠.Text = 小数点后两位(Convert.ToDouble(dr("优惠").ToString))
                        End If
                        TextBox1优惠后总额.Text = "0"
                        If dr("优惠后总额").ToString.Trim <> "" Then
                            TextBox1优惠后总额.Text = 小数点后两位(Convert.ToDouble(dr("优惠后总额").ToString))
                        End If
                        TextBox1客户id.Text = 客户编码
                        ' The order's 客户id column holds the 客户资料 row ID. The textbox above keeps
                        ' that ID, and the readable code comes from 客户资料. An empty or non-numeric
                        ' value makes Long.Parse throw, which ends the load in the outer handler.
                        Dim dt1 As DataTable = 查询表("select * from 客户资料 where ID=" & Long.Parse(客户编码))
                        If dt1.Rows.Count > 0 Then
                            TextBox1客户编码.Text = dt1.Rows(0)("客户编码").ToString
                            TextBox1客户名称.Text = dt1.Rows(0)("客户名称").ToString
                            TextBox1联系人.Text = dt1.Rows(0)("联系人").ToString
                            TextBox1手机.Text = dt1.Rows(0)("手机").ToString
                            TextBox1电话.Text = dt1.Rows(0)("电话").ToString
                            TextBox2传真.Text = dt1.Rows(0)("传真").ToString
                            TextBox1送货地址.Text = dt1.Rows(0)("送货地址").ToString
                        End If
                        ' The salesperson id comes from the 物流 column. Val turns a blank or
                        ' non-numeric value into 0, and if no row has that ID the combo box keeps
                        ' its text.
                        Dim 业务员id As String = dr("物流").ToString
                        Dim dt2 As DataTable = 查询表("select * from 业务员 where ID=" & Val(业务员id))
                        If dt2.Rows.Count > 0 Then
                            ComboBox1业务员.Text = dt2.Rows(0)("姓名").ToString
                        End If
                        TextBox2合同编号.Text = dr("合同").ToString.Trim
                        Try
                            ' 日 is appended before CDate. If parsing fails the error is swallowed
                            ' and the picker keeps its value.
                            DateTimePicker1送货日期.Value = CDate(dr("送货日期") & "日")
                        Catch
                        End Try
                        ' In the edit path the list is only cleared, not refilled from 设置, so the
                        ' combo box shows the stored text with no choices.
                        ComboBox1结账方式.Items.Clear()
                        ComboBox1结账方式.Text = dr("结账方式").ToString.Trim
                        TextBox1单号.Text = dr("编号").ToString.Trim
                        ComboBox1送货车.Text = dr("送货车").ToString.Trim
                        TextBox1备注.Text = dr("备注").ToString.Trim
                        TextBox1备注1.Text = dr("备注1").ToString.Trim
                        TextBox1备注2.Text = dr("备注2").ToString.Trim
                        TextBox1备注3.Text = dr("备注3").ToString.Trim
                        TextBox1备注4.Text = dr("备注4").ToString.Trim
                        TextBox1备注5.Text = dr("备注5").ToString.Trim
                        TextBox1备注6.Text = dr("备注6").ToString.Trim
                        TextBox1统计数量.Text = dr("数量").ToString
                        ' Unlike the amounts above, an empty 总额 is passed straight to CDbl,
                        ' which throws on it.
                        TextBox1统计总额.Text = 小数点后两位(CDbl(dr("总额").ToString))
                        Try
                            ' Assigning the field directly throws on a database null. The catch
                            ' leaves the textbox as it was.
                            TextBox1制表日期.Text = dr("制表日期")
                        Catch
                        End Try
                        TextBox1制表人.Text = dr("制表人").ToString.Trim
                        ComboBox1订单状态.Text = dr("状态").ToString
                        ' Every 详情 row whose 费用ID is the order's id belongs to this order.
                        Dim dt5 As DataTable = 查询表("select * from 详情 where 费用ID=" & 修改订单id & " order by id")
                        If dt5.Rows.Count > 0 Then
                            ' Each line's number is the grid's RowCount plus one at the moment it
                            ' is added, and lines arrive in 详情 id order.
                            For Each dr5 As DataRow In dt5.Rows
                                ' 详情 holds the lines as the save writes them: 备注1 is the remark, 备注2 the colour and 备注3 the
                                ' specification. The values follow the grid's column order.
                                DataGridView1产品列表.Rows.Add(DataGridView1产品列表.RowCount + 1, "", dr5("名称"), dr5("数量"), dr5("单位"), dr5("单价"), "", dr5("金额"), dr5("备注3"), dr5("型号"), dr5("备注1"), "", "", "", dr5("备注2"), "", "", "", "", "", "", "", "", "", "", "", "")
                            Next
                        End If
                    Next
                End If
            Else
                ' A new order gets today's date. A non-blank global 制表人 replaces the preparer read
                ' from the INI file earlier.
                TextBox1制表日期.Text = DateTime.Now.ToString("yyyy-MM-dd")
                If 制表人.Trim <> "" Then
                    TextBox1制表人.Text = 制表人
                End If
                添加空行()
                ComboBox1送货车.Items.Clear()
                ComboBox1结账方式.Items.Clear()
                ' Only the first 设置 row is used, and its pipe-separated lists fill the two combo
                ' boxes. For example, 现金|月结| yields 现金 and 月结, and the blank piece is skipped. A
                ' value without a pipe is added whole, even when empty.
                Dim dt As DataTable = 查询表("select * from 设置")
                If dt.Rows.Count > 0 Then

                    Dim 结账方式 As String = dt.Rows(0)("结账方式").ToString.Trim
                    If 结账方式.Contains("|") Then
                        For Each xin As String In 结账方式.Split("|")
                            If xin.ToString.Trim <> "" Then
                                ComboBox1结账方式.Items.Add(xin.Trim)
                            End If
                        Next
                    Else
                        ComboBox1结账方式.Items.Add(结账方式)
                    End If
                    Dim 送货车 As String = dt.Rows(0)("送货车").ToString.Trim
                    If 送货车.Contains("|") Then
                        For Each xin As String In 送货车.Split("|")
                            If xin.ToString.Trim <> "" Then
                                ComboBox1送货车.Items.Add(xin.Trim)
                            End If
                        Next
                    Else
                        ComboBox1送货车.Items.Add(送货车)
                    End If
                End If
                ' The first status item is the default for new orders.
                ComboBox1订单状态.SelectedIndex = 0

                If My.Computer.FileSystem.FileExists(默认模板地址 & "\" & TextBox1打印模板.Text.Trim) Then
                    Dim zd As String = ""
                    Dim 文件 As String = My.Computer.FileSystem.ReadAllText(默认模板地址 & "\" & TextBox1打印模板.Text.Trim)
                    文件 = 去除内容(文件, 取标记("else"))
                    ' Every 自定义标签 match is appended with a trailing comma, so matches A and B give
                    ' A,B,. The custom-field box is overwritten only when at least one match
                    ' exists.
                    Dim matchs0 As MatchCollection = 正则取中间文本集合("@" & "自定义标签", "@" & "", 文件)
                    If matchs0.Count > 0 Then
                        For i As Integer = 0 To matchs0.Count - 1
                            zd &= matchs0(i).Value.ToString & ","
                        Next
                        RichTextBox1自定义字段.Text = zd
                    End If
                    Try
                        Dim str1 As String = GetBetween("@" & "信息陈列@", "@" & "信息陈列@", 文件)
                        For Each xin As String In str1.Split(",")
                            Dim 项 As String = xin.ToString.Trim
                            If 项 <> "" Then
                                If 项.Split("=")(0).Trim <> "" And 项.Split("=")(1).Trim <> "" Then
                                    DataGridView1产品列表.Columns("自定义字段" & 项.Split("=")(0).Trim).HeaderText = 项.Split("=")(1)
                                End If
                            End If
                        Next
                    Catch ex As Exception
                        错误处理(ex)
                    End Try
                    Try
                        ' The text between each pair of @页脚备注n@ markers replaces footer label n,
                        ' but only when it is not blank. An exception in one lookup skips the
                        ' later ones.
                        Dim sj1 As String = GetBetween("@" & "页脚备注1@", "@" & "页脚备注1@", 文件)
                        If sj1.Trim <> "" Then Label1备注1.Text = sj1
                        Dim sj2 As String = GetBetween("@" & "页脚备注2@", "@" & "页脚备注2@", 文件)
                        If sj2.Trim <> "" Then Label1备注2.Text = sj2
                        Dim sj3 As String = GetBetween("@" & "页脚备注3@", "@" & "页脚备注3@", 文件)
                        If sj3.Trim <> "" Then Label1备注3.Text = sj3
                        Dim sj4 As String = GetBetween("@" & "页脚备注4@", "@" & "页脚备注4@", 文件)
                        If sj4.Trim <> "" Then Label1备注4.Text = sj4
                        Dim sj5 As String = GetBetween("@" & "页脚备注5@", "@" & "页脚备注5@", 文件)
                        If sj5.Trim <> "" Then Label1备注5.Text = sj5
                        Dim sj6 As String = GetBetween("@" & "页脚备注6@", "@" & "页脚备注6@", 文件)
                        If sj6.Trim <> "" Then Label1备注6.Text = sj6
                    Catch ex As Exception
                        错误处理(ex)
                    End Try
                End If
            End If
            ' Column visibility is stored per header text. A header seen for the first time is
            ' shown and saved as True. Headers that still contain 自定义字段1, or that are only
            ' 通用自定义字段1, are left out of the menu and the config.
            For i As Integer = 0 To DataGridView1产品列表.ColumnCount - 1
                ' A header that is exactly 通用自定义字段1 becomes empty here and is then skipped by the
                ' empty-text test.
                Dim a As String = DataGridView1产品列表.Columns(i).HeaderText.ToString.Replace("通用自定义字段1", "")
                If a.Contains("自定义字段1") = False And a.Contains("通用自定义字段1") = False And a.ToString <> "" Then '包含固定邦定的字段名，不显示悬赏菜单
                    ' The INI key is the header text under section 自定义字段1. CBool accepts True or
                    ' False, and other text throws and ends the load in the outer handler.
                    If ReadIniValue("自定义字段1", a, "", IniPath).ToString <> "" Then
                        If CBool(ReadIniValue("自定义字段1", a, "", IniPath).ToString) Then
                            添加右键菜单(a, "√")
                            显示隐藏列(a, True)
                        Else
                            添加右键菜单(a, "")
                            显示隐藏列(a, False)
                        End If
                    Else
                        添加右键菜单(a, "√")
                        ' Saving True means the next load takes the stored-value branch for this
                        ' header.
                        WriteIniValue("自定义字段1", a, True, IniPath)
                        显示隐藏列(a, True)
                    End If
                End If
            Next
            Try
                ' Column arrangement is attempted only when the INI file exists. Its errors are
                ' reported without stopping the load.
                If My.Computer.FileSystem.FileExists(IniPath) Then
                    排列产品列()
                End If
            Catch ex As Exception
                错误处理(ex)
            End Try
            打印单据程序启动完 = True
            ' Only new orders start the hint timer, which ticks every second.
            If 修改 = False Then
                Timer1提示.Interval = 1000
                Timer1提示.Enabled = True
            End If

            Me.Refresh()
        Catch ex As Exception
            错误处理(ex)
        End Try
        ' This runs whether or not the load succeeded, so the form never stays locked.
        Me.Enabled = True
    End Sub

End Class
