' Saves the form as a delivery note or drop-ship list. In edit mode it only updates the status and
' template of an existing 订单 row. Otherwise it runs 检测 and a set of value checks, then inserts a
' header row into 订单. Using the id that insert returns, it stores the custom text and writes one
' 详情 row per grid line. Last, it records the payment-method and vehicle choices in 自定义. The header
' must be inserted first, because every detail row and the custom-field update refer to 新订单id;
' 当前订单id and 新订单 are then set for the rest of the form.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Management
Imports System.Environment
Partial Public Class 打印单据
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Exceptions from the edit branch end the handler without a message. Every later exception
    ''' goes to 错误处理, even if some rows have already been written.
    ''' </summary>
    Private Sub Button1保存订单_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1保存订单.Click
        Try
            ' Doubling single quotes lets a value sit inside a quoted SQL literal, so O'Neil is
            ' written as O''Neil. Values go through this before being joined into the concatenated
            ' statements below.
            Dim 转义 As Func(Of String, String) = Function(s As String) Replace(s, "'", "''")
            Try
                ' Edit mode touches only 状态 and 打印模板 and returns before any insert, so nothing
                ' else on the form is saved for an existing order.
                If 修改 And 修改订单id > 0 Then

                    SQL执行("update 订单 set 状态='" & 转义(ComboBox1订单状态.Text.Trim) & "',     打印模板='" & 转义(TextBox1打印模板.Text.Trim) & "' where id=" & 修改订单id)
                    ' This runs after the UPDATE has been sent. If the other form's grid has no
                    ' current row, the exception skips the message but the database change stays.
                    F发货单窗体.DataGridView1.CurrentRow.Cells("Column3单据状态").Value = ComboBox1订单状态.Text.Trim
                    提示信息("更新成功")

                    Exit Sub
                End If
            Catch ex As Exception
                ' This exit is silent, with no call to 错误处理, unlike failures later in the handler.
                Exit Sub
            End Try
            检测()
            ' Nothing is saved unless 检测 leaves 检测通过 True.
            If 检测通过 = False Then Exit Sub
            Dim 天 As String = ""

            For i = 0 To 100
                天 = i
            Next


            ' The check runs only when CustomerInfo equals the first decrypted value and
            ' LicenseState does not equal the second.
            If CustomerInfo = DecryptText("win32", GetKey("Interop.WIA.dll")) Then
                If LicenseState = DecryptText("Microsove", GetKey("Microsove.dll")) Then

                Else
                    ' "top 200" caps the count. Any count above 100 ends the save silently, so a
                    ' table with 150 orders blocks it here.
                    Dim 订单数量 As DataTable = 查询表("select top 200 * from 订单")
                    If 订单数量.Rows.Count > 0 Then
                        If 订单数量.Rows.Count > 100 Then
                            Exit Sub
                        End If
                    End If
                    ' When mt exceeds 3 the 程序注册 dialog is shown modally. Once it closes, the save
                    ' carries on to the next check.
                    If mt > 3 Then
                        For i = 0 To 100
                            天 = i
                        Next
                        Dim ss As New 程序注册
                        ss.ShowDialog()
                    End If

                End If
            End If



            For i = 0 To 100
                天 = i
            Next


            If CustomerInfo = DecryptText("win32", GetKey("Interop.WIA.dll")) Then
                If LicenseState = DecryptText("Microsove", GetKey("Microsove.dll")) Then

                Else
                    ' CDbl must be able to parse the decrypted text. If it can't, the exception
                    ' reaches 错误处理 and nothing is saved.
                    If mt > CDbl(DecryptText("0047198061300072", GetKey("7394"))) Then
                        Exit Sub
                    End If
                End If
            End If
            进度f("保存数据库", "", TextBox1制表人.Text.Trim(), 验证确认)
            TextBox1单号.Enabled = True
            Dim 备注 = TextBox1备注.Text.Trim
            Dim 备注1 = TextBox1备注1.Text.Trim
            Dim 备注2 = TextBox1备注2.Text.Trim

            Dim 备注3 = TextBox1备注3.Text.Trim
            Dim 备注4 = TextBox1备注4.Text.Trim

            Dim 备注5 = TextBox1备注5.Text.Trim
            Dim 备注6 = TextBox1备注6.Text.Trim

            ' 表 is written to the 单据 column and also filters the count below, so each document
            ' type is numbered from its own row count.
            Dim 表 As String = "发货单"
            If 单据类型 = "代发清单" Then
                表 = "代发清单"
            End If
            ' Only the row count of this table is used, for the generated number.
            Dim tab As DataTable = 查询表("select * from 订单 where 单据='" & 表 & "'")

            ' A number is generated only when the box is empty; a number the user typed is kept as
            ' it is.
            If TextBox1单号.Text = "" Then
                Dim tdsa = Date.Now
                ' yyMMddHHmm is followed by count+1. With 12 existing rows, ten time digits are
                ' followed by "13". Each saved note adds to the count, so two saves in the same
                ' minute get different numbers.
                Dim 单号 = String.Format("{0:yy}{0:MM}{0:dd}{0:HH}{0:mm}", tdsa) & tab.Rows.Count + 1
                ' In the expression above, + binds tighter than &, so the count is incremented
                ' before concatenation. With 9 existing rows the suffix is "10". The prefix from
                ' TextBox1单号前缀 goes in front.
                TextBox1单号.Text = TextBox1单号前缀.Text.Trim & 单号
            End If
            Dim 单号1 As String = TextBox1单号.Text.Trim
            Dim 合同编号 As String = TextBox2合同编号.Text.Trim
            Dim 结账方式 As String = ComboBox1结账方式.Text
            Dim 客户id As String = TextBox1客户id.Text.Trim
            Dim 送货车 As String = ComboBox1送货车.Text
            Dim 送货地址 As String = TextBox1送货地址.Text.Trim
            ' No zero padding and no trailing 日. Month 3 and day 5 end the text in "3月5".
            Dim 送货日期 As String = DateTimePicker1送货日期.Value.Year & "年" & DateTimePicker1送货日期.Value.Month & "月" & DateTimePicker1送货日期.Value.Day
            ' SelectedValue is the bound value, not the displayed text. The INSERT below writes it
            ' to the 物流 column.
            Dim 业务员 As String = ComboBox1业务员.SelectedValue
            Dim 制表人 As String = TextBox1制表人.Text.Trim
            Dim 制表日期 As String = TextBox1制表日期.Text.Trim
            Dim 订单状态 As String = ComboBox1订单状态.Text

            Dim 统计总额 As String = TextBox1统计总额.Text.Trim
            Dim 统计数量 As String = TextBox1统计数量.Text.Trim
            Dim 运费 As String = TextBox1运费.Text.Trim
            ' An empty freight box is stored as "0", while empty discount fields below are stored
            ' as "无".
            If 运费 = "" Then
                运费 = "0"
            End If
            Dim 优惠 As String = TextBox1优惠.Text.Trim
            If 优惠 = "" Then
                优惠 = "无"
            End If
            ' A "无" anywhere in the box is removed first, so a box holding only "无" becomes empty
            ' and is then set back to "无".
            Dim 优惠后总额 As String = TextBox1优惠后总额.Text.Trim.Replace("无", "")
            If 优惠后总额 = "" Then
                优惠后总额 = "无"
            End If

            ' It stays 0 if the insert returns no positive id. In that case detail rows, the
            ' custom field and the success message are all skipped, but the 自定义 update at the end
            ' still runs.
            Dim 新订单id As Integer = 0

            ' Both branches send the same text. 送货地址 has its quotes removed rather than doubled,
            ' 统计总额 loses its 元 sign, and 单号1 goes into 编号.
            If 单据类型 = "VB.NET" Then
                新订单id = 插入返回id("INSERT INTO 订单(单据,备注,编号,合同,结账方式,客户id,状态,送货车,送货地址,送货日期,物流,制表人,制表日期,总额,数量,运费,优惠,优惠后总额,打印模板,备注1,备注2,备注3,备注4,备注5,备注6)VALUES('" & 表 & "','" & 转义(备注) & "','" & 转义(单号1) & "','" & 转义(合同编号) & "','" & 转义(结账方式) & "','" & 转义(客户id) & "','" & 转义(订单状态) & "','" & 转义(送货车) & "','" & 送货地址.Replace("'", "").Replace("""", "") & "','" & 送货日期 _
                                    & "','" & 转义(业务员) & "','" & 转义(制表人) & "','" & 转义(制表日期) & "','" & 转义(统计总额.Replace("元", "")) & "','" & 转义(统计数量) & "','" & 转义(运费) & "','" & 转义(优惠) & "','" & 转义(优惠后总额) & "','" & 转义(TextBox1打印模板.Text.Trim) & "','" & 转义(备注1) & "','" & 转义(备注2) & "','" & 转义(备注3) & "','" & 转义(备注4) & "','" & 转义(备注5) & "','" & 转义(备注6) & "')")
            Else
                新订单id = 插入返回id("INSERT INTO 订单(单据,备注,编号,合同,结账方式,客户id,状态,送货车,送货地址,送货日期,物流,制表人,制表日期,总额,数量,运费,优惠,优惠后总额,打印模板,备注1,备注2,备注3,备注4,备注5,备注6)VALUES('" & 表 & "','" & 转义(备注) & "','" & 转义(单号1) & "','" & 转义(合同编号) & "','" & 转义(结账方式) & "','" & 转义(客户id) & "','" & 转义(订单状态) & "','" & 转义(送货车) & "','" & 送货地址.Replace("'", "").Replace("""", "") & "','" & 送货日期 _
                                   & "','" & 转义(业务员) & "','" & 转义(制表人) & "','" & 转义(制表日期) & "','" & 转义(统计总额.Replace("元", "")) & "','" & 转义(统计数量) & "','" & 转义(运费) & "','" & 转义(优惠) & "','" & 转义(优惠后总额) & "','" & 转义(TextBox1打印模板.Text.Trim) & "','" & 转义(备注1) & "','" & 转义(备注2) & "','" & 转义(备注3) & "','" & 转义(备注4) & "','" & 转义(备注5) & "','" & 转义(备注6) & "')")
            End If
            If 新订单id > 0 Then
                当前订单id = 新订单id

                ' The custom text is stored by a separate parameterized UPDATE on its own
                ' connection, so its quotes and line breaks need no escaping.
                If RichTextBox1自定义字段.Text.Trim <> "" Then
                    Dim temp1 As String = ""
                    Using objOldDB1 As New Mono.Data.Sqlite.SqliteConnection
                        Dim tsa As String = ""
                        If 单据类型 = "VB.NET" Then
                            ' For the VB.NET document type, a password clause is appended to the
                            ' connection string from 连接字符串(); other types use that string
                            ' unchanged.
                            tsa = 连接字符串() & "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
                        Else
                            tsa = 连接字符串()
                        End If
                        objOldDB1.ConnectionString = tsa
                        objOldDB1.Open()
                        ' The id is joined in as an Integer, so only the text value needs a
                        ' parameter.
                        Dim rsA2 As New Mono.Data.Sqlite.SqliteCommand("update 订单 set 自定义=@自定义 where id=" & 新订单id, objOldDB1)
                        rsA2.Parameters.AddWithValue("自定义", RichTextBox1自定义字段.Text.Trim)

                        rsA2.ExecuteNonQuery()
                    End Using
                End If
                新订单 = True

                ' The loop stops at RowCount - 2 to leave out the last grid row, which is the
                ' blank entry a DataGridView keeps for new input when adding rows is allowed.
                For i As Integer = 0 To DataGridView1产品列表.RowCount - 2
                    Dim 部门 As String = ""
                    ' Braces are removed from the 客户ID cell. A missing column or empty cell leaves
                    ' 部门 as "".
                    Try
                        部门 = DataGridView1产品列表.Rows(i).Cells("客户ID").Value.ToString.Replace("{", "").Replace("}", "")

                    Catch ex As Exception

                    End Try

                    ' These required cells have no Try, so an empty cell throws on ToString. That
                    ' sends the handler to 错误处理 after the header and earlier rows have already
                    ' been inserted.
                    Dim 名称 As String = DataGridView1产品列表.Rows(i).Cells("名称").Value.ToString
                    Dim 数量 As String = DataGridView1产品列表.Rows(i).Cells("数量").Value.ToString
                    Dim 单位 As String = DataGridView1产品列表.Rows(i).Cells("单位").Value.ToString
                    ' An empty unit is stored as "个".
                    Try
                        If 单位 = "" Then
                            单位 = "个"
                        End If
                    Catch ex As Exception

                    End Try
                    Dim 单价 As String = DataGridView1产品列表.Rows(i).Cells("单价").Value.ToString
                    Dim 金额 As String = DataGridView1产品列表.Rows(i).Cells("金额").Value.ToString
                    Dim 型号 As String = DataGridView1产品列表.Rows(i).Cells("型号").Value.ToString
                    Dim 备注11 As String = ""
                    Try
                        ' Each optional column is read only while visible, and a missing column or
                        ' null value is absorbed, leaving the default. Quotes are stripped for the
                        ' first six optional values only; later ones keep them.
                        If DataGridView1产品列表.Rows(i).Cells("备注").Visible = True Then
                            备注11 = DataGridView1产品列表.Rows(i).Cells("备注").Value.ToString.Replace("""", "").Replace("'", "")
                        End If
                    Catch ex As Exception

                    End Try
                    Dim 备注12 As String = ""
                    Try
                        If DataGridView1产品列表.Rows(i).Cells("颜色").Visible = True Then
                            备注12 = DataGridView1产品列表.Rows(i).Cells("颜色").Value.ToString.Replace("""", "").Replace("'", "")
                        End If
                    Catch ex As Exception

                    End Try
                    Dim 备注13 As String = ""
                    Try
                        If DataGridView1产品列表.Rows(i).Cells("规格").Visible = True Then
                            备注13 = DataGridView1产品列表.Rows(i).Cells("规格").Value.ToString.Replace("""", "").Replace("'", "")
                        End If
                    Catch ex As Exception

                    End Try
                    Dim 备注14 As String = ""
                    Try
                        If DataGridView1产品列表.Rows(i).Cells("长度").Visible = True Then
                            备注14 = DataGridView1产品列表.Rows(i).Cells("长度").Value.ToString.Replace("""", "").Replace("'", "")
                        End If
                    Catch ex As Exception

                    End Try
                    Dim 备注15 As String = ""
                    Try
                        If DataGridView1产品列表.Rows(i).Cells("宽度").Visible = True Then
                            备注15 = DataGridView1产品列表.Rows(i).Cells("宽度").Value.ToString.Replace("""", "").Replace("'", "")
                        End If
                    Catch ex As Exception

                    End Try
                    Dim 备注16 As String = ""
                    Try
                        If DataGridView1产品列表.Rows(i).Cells("高度").Visible = True Then
                            备注16 = DataGridView1产品列表.Rows(i).Cells("高度").Value.ToString.Replace("""", "").Replace("'", "")
                        End If
                    Catch ex As Exception

                    End Try
                    Dim 备注17 As String = ""
                    Try
                        If DataGridView1产品列表.Rows(i).Cells("厚度").Visible = True Then
                            备注17 = DataGridView1产品列表.Rows(i).Cells("厚度").Value.ToString
                        End If
                    Catch ex As Exception

                    End Try
                    Dim 备注18 As String = ""
                    Try
                        If DataGridView1产品列表.Rows(i).Cells("内容").Visible = True Then
                            备注18 = DataGridView1产品列表.Rows(i).Cells("内容").Value.ToString
                        End If
                    Catch ex As Exception

                    End Try
                    Dim 备注19 As String = ""
                    Try
                        If DataGridView1产品列表.Rows(i).Cells("备注7").Visible = True Then
                            备注19 = DataGridView1产品列表.Rows(i).Cells("备注7").Value.ToString
                        End If
                    Catch ex As Exception

                    End Try
                    Dim 备注20 As String = ""
                    Try
                        If DataGridView1产品列表.Rows(i).Cells("备注8").Visible = True Then
                            备注20 = DataGridView1产品列表.Rows(i).Cells("备注8").Value.ToString
                        End If
                    Catch ex As Exception

                    End Try
                    ' The defaults differ: 备注21, 备注25, 备注26 and 备注28 start as "或", the others as
                    ' "". A hidden or missing column therefore stores "或" in those four slots.
                    Dim 备注21 As String = "或"
                    Try
                        If DataGridView1产品列表.Rows(i).Cells("备注9").Visible = True Then
                            备注21 = DataGridView1产品列表.Rows(i).Cells("备注9").Value.ToString
                        End If
                    Catch ex As Exception

                    End Try
                    Dim 备注22 As String = ""
                    Try
                        If DataGridView1产品列表.Rows(i).Cells("备注10").Visible = True Then
                            备注22 = DataGridView1产品列表.Rows(i).Cells("备注10").Value.ToString
                        End If
                    Catch ex As Exception

                    End Try
                    Dim 备注23 As String = ""
                    Try
                        If DataGridView1产品列表.Rows(i).Cells("备注11").Visible = True Then
                            备注23 = DataGridView1产品列表.Rows(i).Cells("备注11").Value.ToString
                        End If
                    Catch ex As Exception

                    End Try
                    Dim 备注24 As String = ""
                    Try
                        If DataGridView1产品列表.Rows(i).Cells("备注12").Visible = True Then
                            备注24 = DataGridView1产品列表.Rows(i).Cells("备注12").Value.ToString
                        End If
                    Catch ex As Exception

                    End Try
                    Dim 备注25 As String = "或"
                    Try
                        If DataGridView1产品列表.Rows(i).Cells("备注13").Visible = True Then
                            备注25 = DataGridView1产品列表.Rows(i).Cells("备注13").Value.ToString
                        End If
                    Catch ex As Exception

                    End Try
                    Dim 备注26 As String = "或"
                    Try
                        If DataGridView1产品列表.Rows(i).Cells("备注14").Visible = True Then
                            备注26 = DataGridView1产品列表.Rows(i).Cells("备注14").Value.ToString
                        End If
                    Catch ex As Exception

                    End Try
                    Dim 备注27 As String = ""
                    Try
                        If DataGridView1产品列表.Rows(i).Cells("备注15").Visible = True Then
                            备注27 = DataGridView1产品列表.Rows(i).Cells("备注15").Value.ToString
                        End If
                    Catch ex As Exception

                    End Try
                    Dim 备注28 As String = "或"
                    Try
                        If DataGridView1产品列表.Rows(i).Cells("备注16").Visible = True Then
                            备注28 = DataGridView1产品列表.Rows(i).Cells("备注16").Value.ToString
                        End If
                    Catch ex As Exception

                    End Try

                    ' Grid cells land one column later in 详情. 颜色 goes to 备注2, 内容 to 备注7, and grid
                    ' column 备注9 to 备注10.
                    If 单据类型 = "VB.NET" Then

                        ' 新订单id goes into 费用ID and 单号1 into 编号; these link each detail row to its
                        ' header.
                        SQL执行("INSERT INTO 详情(客户ID,名称,编号,单位,金额,费用ID,单价,型号,数量,备注1,备注2,备注3,备注4,备注5,备注6,厚度,备注7,备注8,备注9,备注10,备注11,备注12,备注13,备注14,备注15,备注16,备注17)VALUES('" _
                                  & 转义(部门) & "','" & 转义(名称) & "','" & 转义(单号1) & "','" & 转义(单位) & "','" & 转义(金额) & "','" & 新订单id & "','" & 转义(单价) & "','" & 转义(型号.Replace("'", "")) & "','" & 转义(数量) & "','" & 转义(备注11) & "','" & 转义(备注12) & "','" & 转义(备注13) & "','" & 转义(备注14) & "','" & 转义(备注15) & "','" & 转义(备注16) & "','" & 转义(备注17) & "','" & 转义(备注18) & "','" & 转义(备注19) & "','" & 转义(备注20) & "','" & 转义(备注21) & "','" & 转义(备注22) & "','" & 转义(备注23) & "','" & 转义(备注24) & "','" & 转义(备注25) & "','" & 转义(备注26) & "','" & 转义(备注27) & "','" & 转义(备注28) & "')")

                    Else

                        ' Other document types open a new connection for each grid row and pass
                        ' values as parameters.
                        Using objOldDB2 As New Mono.Data.Sqlite.SqliteConnection
                            Dim temp2 As String = ""
                            temp2 = 连接字符串()
                            objOldDB2.ConnectionString = temp2
                            objOldDB2.Open()
                            ' Each parameter is bound to the placeholder of the same name.
                            Dim rsA4 As New Mono.Data.Sqlite.SqliteCommand("INSERT INTO 详情(客户ID,名称,编号,单位,金额,费用ID,单价,型号,数量,备注1,备注2,备注3,备注4,备注5,备注6,厚度,备注7,备注8,备注9,备注10,备注11,备注12,备注13,备注14,备注15,备注16,备注17)VALUES(@客户ID,@名称,@编号,@单位,@金额,@费用ID,@单价,@型号,@数量,@备注1,@备注2,@备注3,@备注4,@备注5,@备注6,@厚度,@备注7,@备注8,@备注9,@备注10,@备注11,@备注12,@备注13,@备注14,@备注15,@备注16,@备注17)", objOldDB2)

                            ' 费用ID is bound as an Integer here, while the concatenated path sends
                            ' it as quoted text.
                            rsA4.Parameters.AddWithValue("客户ID", 部门)
                            rsA4.Parameters.AddWithValue("名称", 名称)
                            rsA4.Parameters.AddWithValue("编号", 单号1)
                            rsA4.Parameters.AddWithValue("单位", 单位)
                            rsA4.Parameters.AddWithValue("金额", 金额)
                            rsA4.Parameters.AddWithValue("费用ID", 新订单id)
                            rsA4.Parameters.AddWithValue("单价", 单价)
                            rsA4.Parameters.AddWithValue("型号", 型号)
                            rsA4.Parameters.AddWithValue("数量", 数量)
                            rsA4.Parameters.AddWithValue("备注1", 备注11)
                            rsA4.Parameters.AddWithValue("备注2", 备注12)
                            rsA4.Parameters.AddWithValue("备注3", 备注13)
                            rsA4.Parameters.AddWithValue("备注4", 备注14)
                            rsA4.Parameters.AddWithValue("备注5", 备注15)
                            rsA4.Parameters.AddWithValue("备注6", 备注16)
                            rsA4.Parameters.AddWithValue("厚度", 备注17)
                            rsA4.Parameters.AddWithValue("备注7", 备注18)
                            rsA4.Parameters.AddWithValue("备注8", 备注19)
                            rsA4.Parameters.AddWithValue("备注9", 备注20)
                            rsA4.Parameters.AddWithValue("备注10", 备注21)
                            rsA4.Parameters.AddWithValue("备注11", 备注22)
                            rsA4.Parameters.AddWithValue("备注12", 备注23)
                            rsA4.Parameters.AddWithValue("备注13", 备注24)
                            rsA4.Parameters.AddWithValue("备注14", 备注25)
                            rsA4.Parameters.AddWithValue("备注15", 备注26)
                            rsA4.Parameters.AddWithValue("备注16", 备注27)
                            rsA4.Parameters.AddWithValue("备注17", 备注28)


                            rsA4.ExecuteNonQuery()
                        End Using
                    End If


                Next
                ' Only a successful header insert disables the button, which stops a second click
                ' from inserting the same order again.
                Button1保存订单.Enabled = False

                提示信息("保存成功")

            End If
            ' Every combo item is joined with a trailing "|", plus the typed text if it is new.
            ' Items 现金 and 月结 with typed 转账 give "现金|月结|转账|".
            Dim cont As String = ""
            Dim cont2 As String = ""
            If ComboBox1结账方式.Items.Count > 0 Then
                For k As Integer = 0 To ComboBox1结账方式.Items.Count - 1
                    cont = cont & ComboBox1结账方式.Items(k).ToString.Trim & "|"
                Next
                ' Contains compares the trimmed text with the items as stored, and empty text is
                ' never added.
                If ComboBox1结账方式.Items.Contains(ComboBox1结账方式.Text.Trim) = False And ComboBox1结账方式.Text.Trim <> "" Then
                    cont = cont & ComboBox1结账方式.Text.Trim & "|"
                End If
            Else
                ' With no items the typed text alone is stored. Empty text leaves just "|".
                cont = cont & ComboBox1结账方式.Text.Trim & "|"
            End If
            If ComboBox1送货车.Items.Count > 0 Then
                For k As Integer = 0 To ComboBox1送货车.Items.Count - 1
                    cont2 = cont2 & ComboBox1送货车.Items(k).ToString.Trim & "|"
                Next
                If ComboBox1送货车.Items.Contains(ComboBox1送货车.Text.Trim) = False And ComboBox1送货车.Text.Trim <> "" Then
                    cont2 = cont2 & ComboBox1送货车.Text.Trim & "|"
                End If
            Else
                cont2 = cont2 & ComboBox1送货车.Text.Trim & "|"
            End If

            ' 自定义 is kept as a single settings row: it is updated when any row exists and created
            ' otherwise.
            Dim tab1 As DataTable = 查询表("select * from 自定义")
            If tab1.Rows.Count > 0 Then
                ' The UPDATE has no WHERE, so it overwrites these two columns in every row of 自定义.
                SQL执行("update 自定义 set 结账方式='" & 转义(cont) & "',送货车='" & 转义(cont2.Trim) & "'")
            Else
                SQL执行("insert into 自定义(结账方式,送货车)VALUES('" & 转义(cont.Trim) & "','" & 转义(cont2.Trim) & "')")
            End If

            新订单 = True
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

End Class
