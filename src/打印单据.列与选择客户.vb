' Handles two jobs on the print form: a context submenu that shows or hides product-grid columns
' and saves each choice to the INI file, and the choosing of a customer whose record fills the
' customer fields. 添加右键菜单 builds one submenu item per column, and clicking an item runs 列事件, which
' flips the "√" mark on the item, writes the new state and calls 显示隐藏列. A customer id reaches
' 读取选择客户 in two ways: from the 选择客户 dialog, or typed into the id box and confirmed with Enter or
' "+". The dialog opens from the picture box, from a mouse click on the id, name or code boxes, or
' from "*" typed in the code or id box. Exceptions in each handler go to 错误处理.
Partial Public Class 打印单据
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The item's Name is the bare column name, but its Text is the name plus 是否显示. 列事件 reads the
    ''' state back only by checking whether the text contains "√", so a marker other than "√" makes
    ''' the column count as hidden. Calling this twice for one column adds two items.
    ''' </summary>
    Public Sub 添加右键菜单(ByVal 列名 As String, ByVal 是否显示 As String)
        Try
            Dim oCurToolStripMenuItem As ToolStripDropDownItem
            Dim oAddToolStripMenuItem As ToolStripMenuItem

            oCurToolStripMenuItem = Me.ContextMenuStrip1.Items("显示数据库列ToolStripMenuItem")

            oAddToolStripMenuItem = New ToolStripMenuItem

            oAddToolStripMenuItem.Text = 列名 + 是否显示
            oAddToolStripMenuItem.Name = 列名

            AddHandler oAddToolStripMenuItem.Click, AddressOf 列事件

            oCurToolStripMenuItem.DropDownItems.Add(oAddToolStripMenuItem)

        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Matches on trimmed header text, not on the column's Name, and changes only the first match.
    ''' Each column is cast to DataGridViewTextBoxColumn, so a column of another type makes the cast
    ''' fail and ends the search through 错误处理.
    ''' </summary>
    Public Sub 显示隐藏列(ByVal 列名称 As String, ByVal 真假 As Boolean)
        Try
            For ie = 0 To DataGridView1产品列表.ColumnCount - 1
                Dim 列名 As String = CType(DataGridView1产品列表.Columns(ie), DataGridViewTextBoxColumn).HeaderText.Trim
                If 列名 = 列名称.Trim Then
                    DataGridView1产品列表.Columns(ie).Visible = 真假
                    Exit For
                End If
            Next
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub
    ''' <summary>
    ''' sender.ToString gives the menu item's text. For example, "单价√" loses every "√" and becomes
    ''' "单价"; False is written under section 自定义字段1, the column is hidden, and the text drops the
    ''' mark. Unmarked text is written as True, the column is shown and the mark is appended. The
    ''' submenu is then opened again so several columns can be toggled in a row.
    ''' </summary>
    Public Sub 列事件(ByVal sender As Object, ByVal e As EventArgs)
        Try
            '判断菜单项是否包含对号
            Dim 列名 As String
            列名 = sender.ToString
            If sender.ToString.Contains("√") = True Then
                列名 = 列名.Replace("√", "")
                WriteIniValue("自定义字段1", 列名, False, IniPath)
                显示隐藏列(列名, False)
                CType(sender, ToolStripMenuItem).Text = 列名
            Else
                WriteIniValue("自定义字段1", 列名, True, IniPath)
                显示隐藏列(列名, True)
                CType(sender, ToolStripMenuItem).Text = 列名 & "√"
            End If

            显示数据库列ToolStripMenuItem.ShowDropDown()

        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub
    Private Sub PictureBox1选择客户_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox1选择客户.Click
        Dim 结果 As System.Windows.Forms.DialogResult
        Dim 选择窗口 As 选择客户
        Try
            选择窗口 = New 选择客户
            结果 = 选择窗口.ShowDialog()
            ' Any result other than OK leaves the current customer fields unchanged.
            If 结果 = System.Windows.Forms.DialogResult.OK Then
                ' The Integer id is passed to a String parameter and converted to text on the way
                ' in.
                Dim 选中id As Integer = 选择窗口.客户id
                读取选择客户(选中id)
            End If
            选择窗口.Dispose()
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Every field is cleared first, so a zero id or a record that is missing leaves the form empty
    ''' and does not show the previous customer. The check "客户id &gt; 0" converts the string to a
    ''' number at run time; text that is not numeric fails that conversion after the clearing, and
    ''' the error goes to 错误处理.
    ''' </summary>
    Public Sub 读取选择客户(ByVal 客户id As String)
        Try
            TextBox1客户编码.Text = ""
            TextBox1客户名称.Text = ""
            TextBox1联系人.Text = ""
            TextBox1手机.Text = ""
            TextBox2传真.Text = ""
            TextBox2合同编号.Text = ""
            TextBox1电话.Text = ""
            TextBox1客户id.Text = ""
            TextBox1送货地址.Text = ""
            TextBox1客户QQ.Text = ""
            TextBox1客户邮箱.Text = ""
            TextBox1客户网站.Text = ""
            TextBox1客户法人代表.Text = ""
            TextBox1客户开户银行.Text = ""
            TextBox1客户银行开户名称.Text = ""
            TextBox1客户银行帐号.Text = ""
            TextBox1客户注册资金.Text = ""
            TextBox1客户自定义1.Text = ""
            TextBox1客户自定义2.Text = ""
            TextBox1客户自定义3.Text = ""
            TextBox1客户自定义4.Text = ""
            TextBox1客户自定义5.Text = ""
            TextBox1客户自定义6.Text = ""
            If 客户id > 0 Then

                Dim 数据表格 As DataTable
                数据表格 = 查询表("SELECT * FROM 客户资料表 WHERE ID = " & 客户id)
                If 数据表格.Rows.Count > 0 Then
                    TextBox1客户编码.Text = 数据表格.Rows(0).Item("客户编码").ToString.Trim
                    TextBox1客户名称.Text = 数据表格.Rows(0).Item("客户名称").ToString.Trim
                    TextBox1联系人.Text = 数据表格.Rows(0).Item("联系人").ToString.Trim
                    TextBox1手机.Text = 数据表格.Rows(0).Item("手机").ToString.Trim
                    TextBox2传真.Text = 数据表格.Rows(0).Item("传真").ToString.Trim
                    TextBox1电话.Text = 数据表格.Rows(0).Item("电话").ToString.Trim
                    TextBox1客户id.Text = 数据表格.Rows(0).Item("ID").ToString.Trim
                    ' An empty 业务员ID counts as 0, a customer without a salesperson.
                    Dim 业务员id As Integer = Val(数据表格.Rows(0).Item("业务员ID").ToString.Trim)
                    TextBox1送货地址.Text = 数据表格.Rows(0).Item("送货地址").ToString.Trim
                    ' Tag holds the extra delivery addresses next to the main one shown as Text.
                    TextBox1送货地址.Tag = 数据表格.Rows(0).Item("更多送货地址").ToString.Trim
                    TextBox1客户QQ.Text = 数据表格.Rows(0).Item("QQ").ToString.Trim
                    TextBox1客户邮箱.Text = 数据表格.Rows(0).Item("邮箱").ToString.Trim
                    TextBox1客户网站.Text = 数据表格.Rows(0).Item("网站").ToString.Trim
                    TextBox1客户法人代表.Text = 数据表格.Rows(0).Item("法人代表").ToString.Trim
                    TextBox1客户开户银行.Text = 数据表格.Rows(0).Item("开户银行").ToString.Trim
                    TextBox1客户银行开户名称.Text = 数据表格.Rows(0).Item("银行开户名称").ToString.Trim
                    TextBox1客户银行帐号.Text = 数据表格.Rows(0).Item("银行帐号").ToString.Trim
                    TextBox1客户注册资金.Text = 数据表格.Rows(0).Item("注册资金").ToString.Trim
                    TextBox1客户自定义1.Text = 数据表格.Rows(0).Item("自定义1").ToString.Trim
                    TextBox1客户自定义2.Text = 数据表格.Rows(0).Item("自定义2").ToString.Trim
                    TextBox1客户自定义3.Text = 数据表格.Rows(0).Item("自定义3").ToString.Trim
                    TextBox1客户自定义4.Text = 数据表格.Rows(0).Item("自定义4").ToString.Trim
                    TextBox1客户自定义5.Text = 数据表格.Rows(0).Item("自定义5").ToString.Trim
                    TextBox1客户自定义6.Text = 数据表格.Rows(0).Item("自定义6").ToString.Trim
                    Try
                        Dim 获取的业务人员 As String = ""
                        Dim 数据表格2 As DataTable
                        数据表格2 = 查询表("SELECT * from 用户资料表 where 用户ID = " & 业务员id & " or id in (select id from 权限表 where 权限解释='业务员')")
                        If 数据表格2.Rows.Count > 0 Then
                            ' Items are cleared only when the combo is not data-bound; a bound
                            ' list is kept as it is.
                            If ComboBox1业务员.DataSource Is Nothing Then ComboBox1业务员.Items.Clear()
                            For Each item As DataRow In 数据表格2.Rows
                                Try
                                    ' A combo bound to the 业务员 table already lists them. An entry
                                    ' that fails to add is skipped silently, so one bad row does not stop the list.
                                    If ComboBox1业务员.DataSource Is Nothing Then ComboBox1业务员.Items.Add(New 下拉项目(item!用户ID.ToString, item!用户名称.ToString))
                                Catch ex As Exception

                                End Try
                                ' The string id is compared with the Integer 业务员id by numeric
                                ' conversion. For example, 业务员id 7 matches the row whose 用户ID is
                                ' "7", and that row's name is then looked up in the combo.
                                If item!用户ID.ToString = 业务员id Then
                                    获取的业务人员 = item!用户名称.ToString()
                                End If
                            Next

                            ' If no row matched, nothing is selected. Under Mono a bound combo set to -1
                            ' from another row first lands on row 0, so the index is set twice.
                            Dim 业务员位置 As Integer = ComboBox1业务员.FindStringExact(获取的业务人员)
                            ComboBox1业务员.SelectedIndex = 业务员位置
                            ComboBox1业务员.SelectedIndex = 业务员位置
                        End If
                    Catch ex As Exception
                        错误处理(ex)
                    End Try
                Else
                    ' A row that is missing means the id no longer exists in 客户资料表; the fields
                    ' stay cleared.
                    MsgBox("此用户id已不存在!")
                End If

            End If

        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub
    Private Sub TextBox1客户编码_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1客户编码.KeyPress
        Try
            ' "*" opens the chooser, and Handled keeps the asterisk out of the code box.
            If CStr(e.KeyChar) = ChrW(42) Then
                PictureBox1选择客户_Click(Nothing, Nothing)
                e.Handled = True
            End If
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Any click on these boxes opens the chooser, so a customer is picked from the dialog and not
    ''' edited in place.
    ''' </summary>
    Private Sub TextBox1客户_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles TextBox1客户id.MouseClick, TextBox1客户名称.MouseClick, TextBox1客户编码.MouseClick
        Try
            PictureBox1选择客户_Click(Nothing, Nothing)
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub
    Private Sub TextBox1客户id_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles TextBox1客户id.KeyPress
        Try
            ' Keys that the helper rejects are swallowed before any of the other checks run.
            If Not isNumberCharUns(e.KeyChar, ChrW(0)) Then
                e.Handled = True
            End If
            ' Characters 65296 to 65305 are the full-width digits ０ to ９; they are swapped for
            ' their ASCII forms so an id typed with a Chinese input method still works.
            If e.KeyChar >= ChrW(65296) AndAlso e.KeyChar <= ChrW(65305) Then
                e.KeyChar = 全角数字转半角数字(e.KeyChar)
            End If
            ' Enter or "+" loads the typed id straight away without the dialog, and the key itself
            ' is not inserted.
            If e.KeyChar = ChrW(13) Or CStr(e.KeyChar) = ChrW(43) Then
                读取选择客户(TextBox1客户id.Text.Trim)
                e.Handled = True
            End If
            If CStr(e.KeyChar) = ChrW(42) Then
                PictureBox1选择客户_Click(Nothing, Nothing)
                e.Handled = True
            End If
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

End Class
