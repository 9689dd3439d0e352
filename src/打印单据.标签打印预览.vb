' Partial form code that loads company details from the 一般帐套 table and turns the preview button
' into a template-driven print path. The template name comes from the text box, or from a 选择模板
' dialog when that is empty, and is saved to the INI file. The file extension then picks the
' route: Word templates open a Form2_打印单据 dialog, Excel templates are read from 默认模板地址, and any
' other name goes to 读取模板内容. A PrintPage handler draws the prepared image in PictureBox1打印.
' Helpers end WPS processes and map a paper name to its raw kind.
Imports System.Drawing.Printing
Imports System.Math
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Partial Public Class 打印单据
    Inherits System.Windows.Forms.Form

    Dim 已检测 As Boolean
    Dim 公司名称
    Dim 公司电话
    Dim 公司地址
    Dim 公司备注
    Dim 商标
    Dim 公司名称2
    Dim 公司传真
    Dim 公司主题
    Dim 公司网站
    Dim 公司手机1
    Dim 公司手机2
    Dim 公司邮箱
    Dim 公司QQ
    Dim 公司微信
    Dim 公司Fax
    Dim temp设置商标
    Dim 打印模板 As String
    Dim 模板类型 As String
    ''' <summary>
    ''' Width and height go through CInt in the PrintPage handler, so they must hold integer text;
    ''' otherwise the exception ends up in 错误处理.
    ''' </summary>
    Dim 纸张宽度 As String
    Dim 纸张高度 As String

    ''' <summary>
    ''' Only the first row is used; if the table is empty, every company field keeps its earlier
    ''' value.
    ''' </summary>
    Sub 读取公司资料()
        Try
            Dim datb As DataTable
            datb = 查询表("select * from 一般帐套")

            If datb.Rows.Count > 0 Then
                公司名称 = datb.Rows(0)("FullName").ToString
                公司电话 = datb.Rows(0)("MoveTel").ToString
                公司地址 = datb.Rows(0)("Address").ToString
                公司备注 = datb.Rows(0)("Note").ToString
                商标 = datb.Rows(0)("商标").ToString
                Dim temp = datb.Rows(0)("商标").ToString
                temp设置商标 = temp
                ' The 商标 column is treated as a file name inside the Temp folder under the startup
                ' path.
                PictureBox1商标.ImageLocation = Application.StartupPath & "\Temp\" & temp
                公司名称2 = datb.Rows(0)("简称").ToString
                公司传真 = datb.Rows(0)("Tel").ToString
                公司主题 = datb.Rows(0)("主题").ToString
                公司网站 = datb.Rows(0)("邮编").ToString
                公司手机2 = datb.Rows(0)("手机2").ToString
                公司邮箱 = datb.Rows(0)("邮箱").ToString
                公司QQ = datb.Rows(0)("QQ").ToString
                公司微信 = datb.Rows(0)("Weichat").ToString
                公司Fax = datb.Rows(0)("Fax").ToString
                公司手机1 = datb.Rows(0)("MobileNo").ToString
            End If

        Catch ex As Exception
            错误处理(ex)
        End Try

    End Sub


    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Try
            ' The printer default choice stretches the image into the stored width by height box
            ' at the page origin; any other choice draws the image at its own size.
            If ComboBox1纸张大小选择.Text = "打印机默认大小" Then
                e.Graphics.DrawImage(PictureBox1打印.Image, 0, 0, CInt(Me.纸张宽度), CInt(Me.纸张高度))
            Else '自动
                e.Graphics.DrawImage(PictureBox1打印.Image, 0, 0)
            End If

        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub
    Private Sub 显示标签打印预览(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1打印预览.Click

        Try
            检测()
            ' 检测 sets 检测通过; if the check fails, nothing is printed.
            If Not 检测通过 Then Exit Sub
            打印模板 = TextBox1打印模板.Text
            ' If the dialog is cancelled, 打印模板 stays empty, matches neither extension check, and
            ' reaches 读取模板内容 with an empty 模板文件名.
            If 打印模板 = "" Then
                Dim f As New 选择模板
                Dim result As DialogResult = f.ShowDialog()
                If result = Windows.Forms.DialogResult.OK Then
                    打印模板 = f.模板名

                    WriteIniValue(Section打印, Key打印, 打印模板.Trim, IniPath)
                    TextBox1打印模板.Text = 打印模板
                End If
            End If

            ' The 制表人 value is saved on every preview, whatever route follows.
            WriteIniValue(Section打印, Key制表人, TextBox1制表人.Text.Trim, IniPath)
            ' Contains(".doc") also matches ".docx" names.
            If 打印模板.ToString.Trim.ToLower.Contains(".doc") Then
                ' While saving is still possible outside edit mode, the order is saved first and
                ' the dialog is not opened, so the user must click again.
                If Button1保存订单.Enabled And 修改 = False Then
                    保存当前订单("请先保存订单", Button1保存订单)
                Else
                    Dim f As New Form2_打印单据 With {.单号 = TextBox1单号.Text, .送货日期 = DateTimePicker1送货日期.Value, .制表日期 = CDate(TextBox1制表日期.Text),
                        .收货地址 = TextBox1送货地址.Text, .收货人 = TextBox1联系人.Text, .电话 = TextBox1电话.Text, .客户id = TextBox1客户id.Text, .客户编码 = TextBox1客户编码.Text,
                        .客户名称 = TextBox1客户名称.Text, .联系人 = TextBox1联系人.Text, .手机 = TextBox1手机.Text, .传真 = TextBox2传真.Text, .业务员 = ComboBox1业务员.Text,
                        .合同编号 = TextBox2合同编号.Text, .结账方式 = ComboBox1结账方式.Text, .送货车 = ComboBox1送货车.Text, .备注 = TextBox1备注.Text, .备注1 = TextBox1备注1.Text,
                        .备注2 = TextBox1备注2.Text, .备注3 = TextBox1备注3.Text, .备注4 = TextBox1备注4.Text, .备注5 = TextBox1备注5.Text, .备注6 = TextBox1备注6.Text,
                        .制表人 = TextBox1制表人.Text, .订单状态 = ComboBox1订单状态.Text, .统计数量 = TextBox1统计数量.Text, .统计总额 = TextBox1统计总额.Text,
                        .运费 = TextBox1运费.Text, .优惠 = TextBox1优惠.Text, .优惠后总额 = TextBox1优惠后总额.Text}
                    f.模板地址 = 默认模板地址 + "\" + 打印模板
                    f.订单ID = 当前订单id
                    f.ShowDialog()
                End If
                ' Leaving here keeps Word templates out of the Excel and generic paths below.
                Exit Sub
            End If
            模板类型 = "xls"
            If 打印模板.ToString.Trim.ToLower.Contains(".xls") Then
                ' The name is lower-cased, so "发货单.XLS" becomes "发货单.xls" and "发货单.XLSX"
                ' becomes "发货单.xlsx".
                Dim ex As Boolean = System.IO.File.Exists(默认模板地址 + "\" + 打印模板.ToString.ToLower)
                If ex Then
                    ' The template's raw text is put into RichTextBox1xls标签 for 读取模板内容Excel to
                    ' work on.
                    RichTextBox1xls标签.Text = My.Computer.FileSystem.ReadAllText(默认模板地址 + "\" + 打印模板.ToString.ToLower)
                    读取模板内容Excel()
                Else
                    ' A missing Excel template falls back to 打印标签_Click, passing Nothing for both
                    ' arguments.
                    MsgBox("模板不存在")
                    打印标签_Click(Nothing, Nothing)
                End If
            Else
                模板文件名 = 打印模板
                读取模板内容()
            End If
        Catch ex As Exception
            错误处理(ex)
        End Try

    End Sub


#Region "关闭文字驱动程序"
    Private Sub 关闭WPS进程()
        ' Errors are swallowed, so a process that has already exited or cannot be killed does not
        ' stop the loop's caller.
        Try
            Dim theProcesses As Process() = Process.GetProcessesByName("wpsoffice")
            For Each 处理 As Process In theProcesses
                处理.Kill()
            Next

        Catch ex As Exception

        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Searches the paper list of the XPS Document Writer printer; the last size whose trimmed name
    ''' equals pname wins. With no match, the result is 9, the value of PaperKind.A4.
    ''' </summary>
    Protected Function GetPaperKind(ByVal pname As String) As Integer
        Dim i As Integer = 9
        Dim pst As New Printing.PrinterSettings

        pst.PrinterName = "Microsoft XPS Document Writer"
        For Each pkSize As Printing.PaperSize In pst.PaperSizes
            If pkSize.PaperName.Trim = pname Then
                i = pkSize.RawKind
            End If
        Next
        Return i
    End Function

End Class
