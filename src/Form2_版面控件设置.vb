' Stores the display settings for a set of fields in the "配置" section of the INI file at IniPath,
' and loads them back when the form opens. On Load, 读取配置 reads each key and sets the matching
' CheckBox or TextBox. Clicking Button1确定 writes every checkbox's Checked state and every trimmed
' textbox text back under the same keys. A setting only round-trips when the key string is
' identical in both handlers, so a new field needs a matching write in 确定 and a matching read in
' 读取配置. Both handlers send any exception to 错误处理 instead of letting it escape the event.
Imports System.Drawing.Printing

Public Class Form2_版面控件设置

    ''' <summary>
    ''' Writes all 28 checkbox states first, then the 7 custom text fields, in a fixed order under
    ''' section "配置". Each Boolean Checked value is handed to WriteIniValue as is. Whatever text
    ''' ends up stored must convert back to Boolean when 读取配置 assigns it to Checked.
    ''' </summary>
    Private Sub 确定(sender As Object, e As System.EventArgs) Handles Button1确定.Click
        ' The writes are not atomic. If one WriteIniValue throws, the keys before it are already
        ' saved and the keys after it are not. The success message is also skipped and
        ' DialogResult stays unset, so a caller sees no OK even though the file was partly
        ' changed.
        Try
            '设置显示隐藏
            WriteIniValue("配置", "客户ID", CheckBox1客户ID.Checked, IniPath)
            WriteIniValue("配置", "客户编码", CheckBox1客户编码.Checked, IniPath)
            WriteIniValue("配置", "客户名称", CheckBox1客户名称.Checked, IniPath)
            WriteIniValue("配置", "联系人", CheckBox1联系人.Checked, IniPath)
            WriteIniValue("配置", "手机", CheckBox1手机.Checked, IniPath)
            WriteIniValue("配置", "电话", CheckBox1电话.Checked, IniPath)
            WriteIniValue("配置", "传真", CheckBox1传真.Checked, IniPath)
            WriteIniValue("配置", "送货地址", CheckBox1送货地址.Checked, IniPath)
            WriteIniValue("配置", "业务员", CheckBox1业务员.Checked, IniPath)
            WriteIniValue("配置", "合同编号", CheckBox1合同编号.Checked, IniPath)
            WriteIniValue("配置", "结帐方式", CheckBox1结帐方式.Checked, IniPath)
            WriteIniValue("配置", "送货车", CheckBox1送货车.Checked, IniPath)
            WriteIniValue("配置", "单号", CheckBox1单号.Checked, IniPath)
            WriteIniValue("配置", "送货日期", CheckBox1送货日期.Checked, IniPath)
            WriteIniValue("配置", "备注", CheckBox1备注.Checked, IniPath)
            WriteIniValue("配置", "备注1", CheckBox1备注1.Checked, IniPath)
            WriteIniValue("配置", "备注2", CheckBox1备注2.Checked, IniPath)
            WriteIniValue("配置", "备注3", CheckBox1备注3.Checked, IniPath)
            WriteIniValue("配置", "备注4", CheckBox1备注4.Checked, IniPath)
            WriteIniValue("配置", "备注5", CheckBox1备注5.Checked, IniPath)
            WriteIniValue("配置", "备注6", CheckBox1备注6.Checked, IniPath)
            WriteIniValue("配置", "制表日期", CheckBox1制表日期.Checked, IniPath)
            WriteIniValue("配置", "制表人", CheckBox1制表人.Checked, IniPath)
            WriteIniValue("配置", "状态", CheckBox1状态.Checked, IniPath)
            WriteIniValue("配置", "数量", CheckBox1数量.Checked, IniPath)
            WriteIniValue("配置", "总额", CheckBox1总额.Checked, IniPath)
            WriteIniValue("配置", "运费", CheckBox1运费.Checked, IniPath)
            WriteIniValue("配置", "优惠", CheckBox1优惠.Checked, IniPath)

            ' Text is trimmed before saving, so leading and trailing spaces are lost. An empty or
            ' all-space box is saved as an empty value. The load handler skips empty values, so on
            ' the next open that box shows its designer default rather than staying blank.
            WriteIniValue("配置", "自定义_备注", TextBox1自定义_备注.Text.Trim, IniPath)
            WriteIniValue("配置", "自定义_备注1", TextBox1自定义_备注1.Text.Trim, IniPath)
            WriteIniValue("配置", "自定义_备注2", TextBox1自定义_备注2.Text.Trim, IniPath)
            WriteIniValue("配置", "自定义_备注3", TextBox1自定义_备注3.Text.Trim, IniPath)
            WriteIniValue("配置", "自定义_备注4", TextBox1自定义_备注4.Text.Trim, IniPath)
            WriteIniValue("配置", "自定义_备注5", TextBox1自定义_备注5.Text.Trim, IniPath)
            WriteIniValue("配置", "自定义_备注6", TextBox1自定义_备注6.Text.Trim, IniPath)

            ' This handler only updates the file; no other form is changed directly from here. The
            ' message tells the user that some effects may not appear until restart.
            MsgBox("修改成功，部分功能需要重启程序才能生效。")
            ' Setting DialogResult to OK lets the code that opened this form check for success.
            ' When the form was shown with ShowDialog, this assignment also closes it.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on form Load, so the controls show stored values before the user sees them. Each key is
    ''' read twice: once for the emptiness test and once for the value assigned. For example, if
    ''' 客户编码 has no stored text, the test is False and CheckBox1客户编码 keeps the Checked state it was
    ''' given in the designer.
    ''' </summary>
    Private Sub 读取配置(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' The test compares against the same "" passed as the default. A key that was saved as
            ' empty is therefore treated like a key that was never saved, and the control is left
            ' unchanged in both cases.
            If ReadIniValue("配置", "客户ID", "", IniPath).ToString() <> "" Then
                ' The string is converted to Boolean by VB's implicit conversion. "True", "False"
                ' and numeric text such as "0" convert. Any other non-empty text throws, 错误处理
                ' reports it, and every later key in this method is left at its default.
                CheckBox1客户ID.Checked = ReadIniValue("配置", "客户ID", "", IniPath).ToString()
            End If
            If ReadIniValue("配置", "客户编码", "", IniPath).ToString() <> "" Then
                CheckBox1客户编码.Checked = ReadIniValue("配置", "客户编码", "", IniPath).ToString()
            End If
            If ReadIniValue("配置", "客户名称", "", IniPath).ToString() <> "" Then
                CheckBox1客户名称.Checked = ReadIniValue("配置", "客户名称", "", IniPath).ToString()
            End If
            If ReadIniValue("配置", "联系人", "", IniPath).ToString() <> "" Then
                CheckBox1联系人.Checked = ReadIniValue("配置", "联系人", "", IniPath).ToString()
            End If
            If ReadIniValue("配置", "手机", "", IniPath).ToString() <> "" Then
                CheckBox1手机.Checked = ReadIniValue("配置", "手机", "", IniPath).ToString()
            End If
            If ReadIniValue("配置", "电话", "", IniPath).ToString() <> "" Then
                CheckBox1电话.Checked = ReadIniValue("配置", "电话", "", IniPath).ToString()
            End If
            If ReadIniValue("配置", "传真", "", IniPath).ToString() <> "" Then
                CheckBox1传真.Checked = ReadIniValue("配置", "传真", "", IniPath).ToString()
            End If
            If ReadIniValue("配置", "送货地址", "", IniPath).ToString() <> "" Then
                CheckBox1送货地址.Checked = ReadIniValue("配置", "送货地址", "", IniPath).ToString()
            End If
            If ReadIniValue("配置", "业务员", "", IniPath).ToString() <> "" Then
                CheckBox1业务员.Checked = ReadIniValue("配置", "业务员", "", IniPath).ToString()
            End If
            If ReadIniValue("配置", "合同编号", "", IniPath).ToString() <> "" Then
                CheckBox1合同编号.Checked = ReadIniValue("配置", "合同编号", "", IniPath).ToString()
            End If
            If ReadIniValue("配置", "结帐方式", "", IniPath).ToString() <> "" Then
                CheckBox1结帐方式.Checked = ReadIniValue("配置", "结帐方式", "", IniPath).ToString()
            End If
            If ReadIniValue("配置", "送货车", "", IniPath).ToString() <> "" Then
                CheckBox1送货车.Checked = ReadIniValue("配置", "送货车", "", IniPath).ToString()
            End If
            If ReadIniValue("配置", "单号", "", IniPath).ToString() <> "" Then
                CheckBox1单号.Checked = ReadIniValue("配置", "单号", "", IniPath).ToString()
            End If
            If ReadIniValue("配置", "送货日期", "", IniPath).ToString() <> "" Then
                CheckBox1送货日期.Checked = ReadIniValue("配置", "送货日期", "", IniPath).ToString()
            End If

            ' The 备注 to 备注6 checkboxes are separate from the 自定义_备注 text boxes read further down.
            ' Each pair shares a suffix, but they are stored under different keys and are set
            ' independently.
            If ReadIniValue("配置", "备注", "", IniPath).ToString() <> "" Then
                CheckBox1备注.Checked = ReadIniValue("配置", "备注", "", IniPath).ToString()
            End If
            If ReadIniValue("配置", "备注1", "", IniPath).ToString() <> "" Then
                CheckBox1备注1.Checked = ReadIniValue("配置", "备注1", "", IniPath).ToString()
            End If
            If ReadIniValue("配置", "备注2", "", IniPath).ToString() <> "" Then
                CheckBox1备注2.Checked = ReadIniValue("配置", "备注2", "", IniPath).ToString()
            End If
            If ReadIniValue("配置", "备注3", "", IniPath).ToString() <> "" Then
                CheckBox1备注3.Checked = ReadIniValue("配置", "备注3", "", IniPath).ToString()
            End If
            If ReadIniValue("配置", "备注4", "", IniPath).ToString() <> "" Then
                CheckBox1备注4.Checked = ReadIniValue("配置", "备注4", "", IniPath).ToString()
            End If
            If ReadIniValue("配置", "备注5", "", IniPath).ToString() <> "" Then
                CheckBox1备注5.Checked = ReadIniValue("配置", "备注5", "", IniPath).ToString()
            End If
            If ReadIniValue("配置", "备注6", "", IniPath).ToString() <> "" Then
                CheckBox1备注6.Checked = ReadIniValue("配置", "备注6", "", IniPath).ToString()
            End If

            If ReadIniValue("配置", "制表日期", "", IniPath).ToString() <> "" Then
                CheckBox1制表日期.Checked = ReadIniValue("配置", "制表日期", "", IniPath).ToString()
            End If
            If ReadIniValue("配置", "制表人", "", IniPath).ToString() <> "" Then
                CheckBox1制表人.Checked = ReadIniValue("配置", "制表人", "", IniPath).ToString()
            End If
            If ReadIniValue("配置", "状态", "", IniPath).ToString() <> "" Then
                CheckBox1状态.Checked = ReadIniValue("配置", "状态", "", IniPath).ToString()
            End If
            If ReadIniValue("配置", "数量", "", IniPath).ToString() <> "" Then
                CheckBox1数量.Checked = ReadIniValue("配置", "数量", "", IniPath).ToString()
            End If


            ' The same pattern continues for 总额, 运费 and 优惠. Each key is read as text and assigned
            ' to Checked through implicit conversion, so a stored value that cannot be converted
            ' ends the whole load at that key.
            If ReadIniValue("配置", "总额", "", IniPath).ToString() <> "" Then
                CheckBox1总额.Checked = ReadIniValue("配置", "总额", "", IniPath).ToString()
            End If
            If ReadIniValue("配置", "运费", "", IniPath).ToString() <> "" Then
                CheckBox1运费.Checked = ReadIniValue("配置", "运费", "", IniPath).ToString()
            End If
            If ReadIniValue("配置", "优惠", "", IniPath).ToString() <> "" Then
                CheckBox1优惠.Checked = ReadIniValue("配置", "优惠", "", IniPath).ToString()
            End If

            ' Custom labels are assigned as plain strings with no conversion, so these lines
            ' cannot fail the way the checkbox lines can. They still sit in the same Try, so a
            ' failure in any checkbox key above leaves all seven text boxes at their designer
            ' text.
            If ReadIniValue("配置", "自定义_备注", "", IniPath).ToString() <> "" Then
                TextBox1自定义_备注.Text = ReadIniValue("配置", "自定义_备注", "", IniPath).ToString()
            End If
            If ReadIniValue("配置", "自定义_备注1", "", IniPath).ToString() <> "" Then
                TextBox1自定义_备注1.Text = ReadIniValue("配置", "自定义_备注1", "", IniPath).ToString()
            End If
            If ReadIniValue("配置", "自定义_备注2", "", IniPath).ToString() <> "" Then
                TextBox1自定义_备注2.Text = ReadIniValue("配置", "自定义_备注2", "", IniPath).ToString()
            End If
            If ReadIniValue("配置", "自定义_备注3", "", IniPath).ToString() <> "" Then
                TextBox1自定义_备注3.Text = ReadIniValue("配置", "自定义_备注3", "", IniPath).ToString()
            End If
            If ReadIniValue("配置", "自定义_备注4", "", IniPath).ToString() <> "" Then
                TextBox1自定义_备注4.Text = ReadIniValue("配置", "自定义_备注4", "", IniPath).ToString()
            End If
            If ReadIniValue("配置", "自定义_备注5", "", IniPath).ToString() <> "" Then
                TextBox1自定义_备注5.Text = ReadIniValue("配置", "自定义_备注5", "", IniPath).ToString()
            End If
            ' This is the last key read. Its write counterpart is also the last one in 确定, so
            ' adding a new setting means appending it to both lists under one identical key name.
            If ReadIniValue("配置", "自定义_备注6", "", IniPath).ToString() <> "" Then
                TextBox1自定义_备注6.Text = ReadIniValue("配置", "自定义_备注6", "", IniPath).ToString()
            End If

        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

End Class
