' Fills an Excel template with data from this form, from the combo boxes on frmBJ and from the
' product grid, then prints it. Each "name=address" line of the label box is matched against key
' texts that 变量集.即时信息提示 returns, and the match decides which value goes to that address. The one
' product-table label instead writes every grid row into the template, moving one row down per
' grid row. ListBox1使用过标签集 is the state shared across lines: it records the addresses already
' written, so a later label aimed at the same cell adds to it instead of replacing it.
Imports System.Text.RegularExpressions
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports System.Management

Imports System.Drawing.Printing
Imports System.Web.UI



Partial Public Class 打印单据
    Inherits System.Windows.Forms.Form
   
    ''' <summary>
    ''' 读取模板EXCEL
    ''' </summary>
    ''' <remarks></remarks>
    Sub 读取模板内容Excel()
        ' The template is opened in a hidden Excel instance. Each "name=cell" line from the label
        ' list is then written into the first sheet, the product-name column is widened, the
        ' margins are set, and the sheet is printed. Any failure outside the per-line Try ends the
        ' run without printing, and it is only logged. Either way the workbook is then closed
        ' and Excel quits.
        Dim oExcel As Excel.Application = Nothing, objBook As Excel._Workbook = Nothing
        Try
            ' An empty template path does nothing at all. No Excel instance is started, and the
            ' Finally block finds both references still Nothing.
            If TextBox2excel模板存放路径.Text <> "" Then
                ' The workbook lies under the program folder, at the path the text box holds.
                Dim 工作簿文件 As String = AppPath + 变量集.即时信息提示(120186) + TextBox2excel模板存放路径.Text
                Dim oSheet As Excel.Worksheet
                ' Missing.Value is passed for every optional parameter of Workbooks.Open, so Excel
                ' uses its own default for each one.
                Dim nothing1 = System.Reflection.Missing.Value
                oExcel = New Excel.Application
                oExcel.Visible = False            '设置excel可见属性
                oExcel.DisplayAlerts = False      '不显示对话框，保持VBA运行中对话框不显示，用默认值代替
                Dim objBooks As Excel.Workbooks = oExcel.Workbooks
                objBook = objBooks.Open(工作簿文件, nothing1, nothing1, nothing1, nothing1, nothing1, nothing1, nothing1, nothing1, nothing1, nothing1, nothing1, nothing1, nothing1, nothing1)
                ' Excel's Worksheets collection is 1-based, so index 1 is the first sheet. All
                ' labels and the product table are written to that sheet only.
                oSheet = objBook.Worksheets(1)
                oSheet.Activate()
                ' Clearing the list here means each print starts with no address marked as
                ' written, so appending only happens between labels of the same run.
                ListBox1使用过标签集.Items.Clear()
                Dim 标签行数 As Integer = RichTextBox1xls标签.Lines.Length
                Dim intcount As Integer = 标签行数.ToString
                Dim 经过行数 As String = ""
                ' Each label line gets its own Try, so a bad line loses only its own value and the
                ' remaining lines are still filled.
                For k = 0 To intcount - 1
                    ' The whole line is trimmed here. The name and the address are trimmed again
                    ' after the split, so spaces around "=" do not matter.
                    Dim strstr As String = RichTextBox1xls标签.Lines(k).ToString.Trim
                    Try
                        ' Lines containing the key text 120208 and blank lines jump to xiajiahao.
                        ' That label is still inside the Try, so the loop just moves to the next
                        ' line.
                        If strstr.Trim.Contains(变量集.即时信息提示(120208)) = True Or strstr.Trim = "" Then
                            GoTo xiajiahao
                        End If
                        Dim taglist(), 标签名称, 标签内容, 写入内容 As String
                        ' Only the text between the first and second "=" is used, so anything
                        ' after a second "=" is dropped. A line with no "=" throws on the next
                        ' line. It is reported and skipped without stopping the loop.
                        taglist = strstr.Split("=")
                        标签内容 = taglist(1).Trim
                        标签名称 = taglist(0).Trim
                        写入内容 = ""
                        ' A label with no address after "=" touches no cell. None of the lookups
                        ' below run for it, and it is not recorded in the list box.
                        If 标签内容 <> "" Then
                            ' Each comparison is a separate If, not ElseIf, so every key is tested
                            ' even after a match. A name that matches no key leaves 写入内容 empty. If
                            ' it also lacks the key text 121976, the general branch further down
                            ' writes that empty text into its cell. The frmBJ combo box values in
                            ' this first group are written untrimmed.
                            If 标签名称 = 变量集.即时信息提示(120228) Then
                                写入内容 = frmBJ.ComboBox1印章台头.Text
                            End If
                            If 标签名称 = 变量集.即时信息提示(120240) Then
                                写入内容 = frmBJ.ComboBox2抬头.Text
                            End If
                            If 标签名称 = 变量集.即时信息提示(120252) Then
                                写入内容 = frmBJ.ComboBox3公章.Text
                            End If
                            If 标签名称 = 变量集.即时信息提示(120264) Then
                                写入内容 = frmBJ.ComboBox4钱章.Text
                            End If
                            If 标签名称 = 变量集.即时信息提示(120276) Then
                                写入内容 = frmBJ.ComboBox5.Text
                            End If
                            If 标签名称 = 变量集.即时信息提示(120288) Then
                                写入内容 = frmBJ.ComboBox6.Text
                            End If
                            If 标签名称 = 变量集.即时信息提示(120304) Then
                                写入内容 = frmBJ.ComboBox7印章台头.Text
                            End If
                            If 标签名称 = 变量集.即时信息提示(120320) Then
                                写入内容 = frmBJ.ComboBox8印章台头.Text
                            End If
                            If 标签名称 = 变量集.即时信息提示(120336) Then
                                写入内容 = frmBJ.ComboBox9印章台头.Text
                            End If
                            If 标签名称 = 变量集.即时信息提示(120352) Then
                                写入内容 = frmBJ.ComboBox10.Text
                            End If
                            If 标签名称 = 变量集.即时信息提示(120364) Then
                                写入内容 = frmBJ.ComboBox11.Text
                            End If
                            If 标签名称 = 变量集.即时信息提示(120378) Then
                                写入内容 = frmBJ.ComboBox12.Text
                            End If
                            If 标签名称 = 变量集.即时信息提示(120390) Then
                                写入内容 = frmBJ.ComboBox13.Text
                            End If
                            If 标签名称 = 变量集.即时信息提示(120406) Then
                                写入内容 = frmBJ.ComboBox14.Text
                            End If
                            If 标签名称 = 变量集.即时信息提示(120420) Then
                                写入内容 = frmBJ.ComboTieZhangTu.Text
                            End If
                            ' From here on the values are read from this form's own controls and
                            ' trimmed.
                            If 标签名称 = 变量集.即时信息提示(120432) Then
                                写入内容 = TextBox1制表人.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(120446) Then
                                写入内容 = TextBox1制表日期.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(120462) Then
                                写入内容 = ComboBox1送货车.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(120476) Then
                                写入内容 = TextBox1备注.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(120488) Then
                                写入内容 = TextBox1备注1.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(120502) Then
                                写入内容 = TextBox1备注2.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(120516) Then
                                写入内容 = TextBox1备注3.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(120530) Then
                                写入内容 = TextBox1备注4.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(120544) Then
                                写入内容 = TextBox1备注5.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(120558) Then
                                写入内容 = TextBox1备注6.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(120572) Then
                                写入内容 = ComboBox1结账方式.Text.Trim
                            End If

                            ' The picker's Date value is converted to String by Visual Basic's
                            ' implicit conversion. The text therefore follows the current culture
                            ' and leaves out the time part when the time is midnight.
                            If 标签名称 = 变量集.即时信息提示(120588) Then
                                写入内容 = DateTimePicker1送货日期.Value
                            End If
                           
                            If 标签名称 = 变量集.即时信息提示(120604) Then
                                写入内容 = TextBox2合同编号.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(120620) Then
                                写入内容 = ComboBox1业务员.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(120634) Then
                                写入内容 = TextBox1单号.Text.Trim
                            End If
                            ' This key and the next one both use the raw total text. One passes it
                            ' through 金额转大写, the other through 数值转中文, and whatever they return is
                            ' written as is.
                            If 标签名称 = 变量集.即时信息提示(120646) Then
                                写入内容 = 金额转大写(TextBox1统计总额.Text.Trim)
                            End If
                            If 标签名称 = 变量集.即时信息提示(120662) Then
                                写入内容 = 数值转中文(TextBox1统计总额.Text.Trim)
                            End If
                           
                            If 标签名称 = 变量集.即时信息提示(120678) Then
                                写入内容 = TextBox1统计数量.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(120694) Then
                                写入内容 = TextBox1运费.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(120706) Then
                                写入内容 = TextBox1优惠.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(120718) Then
                                写入内容 = TextBox1优惠后总额.Text.Trim
                            End If
                            ' For names containing the key text 120736, each piece between the two
                            ' delimiter texts goes to 取金额数位 together with the total. 写入内容 is
                            ' overwritten on every pass, so only the last piece counts. With two
                            ' pieces in one name, the first result is discarded.
                            If 标签名称.Contains(变量集.即时信息提示(120736)) = True Then
                                Dim Regex1 As MatchCollection = 正则取中间文本集合(变量集.即时信息提示(120752), 变量集.即时信息提示(120772), 标签名称)
                                If Regex1.Count > 0 Then
                                    For Each item As Match In Regex1
                                        Dim txttemp As String = item.Value.ToString
                                        写入内容 = 取金额数位(TextBox1统计总额.Text, txttemp)
                                    Next
                                End If
                            End If

                            ' This works like the block above with another marker and another
                            ' delimiter pair. It runs second, so its result replaces the earlier
                            ' one when a name contains both markers.
                            If 标签名称.Contains(变量集.即时信息提示(120780)) = True Then
                                Dim Regex1 As MatchCollection = 正则取中间文本集合(变量集.即时信息提示(120796), 变量集.即时信息提示(120816), 标签名称)
                                If Regex1.Count > 0 Then
                                    For Each item As Match In Regex1
                                        Dim txttemp As String = item.Value.ToString
                                        写入内容 = 取金额数位(TextBox1统计总额.Text, txttemp)
                                    Next
                                End If
                            End If

                            ' The text between the two delimiters is a pattern, and its
                            ' placeholder texts are replaced by parts of the current time. Each
                            ' part is an Integer turned into text without padding. At 9:05 in
                            ' March, the month becomes 3, the hour 9 and the minute 5, not 03, 09
                            ' and 05.
                            If 标签名称.Contains(变量集.即时信息提示(120824)) = True Then
                                Dim txttemp As String = GetBetween(变量集.即时信息提示(120834), 变量集.即时信息提示(120846), 标签名称)
                                Dim txttemp2 As String = txttemp.Replace(变量集.即时信息提示(120854), Now.Year).Replace(变量集.即时信息提示(120866), Now.Month).Replace(变量集.即时信息提示(120874), Now.Day).Replace(变量集.即时信息提示(120882), Now.Hour).Replace(变量集.即时信息提示(120890), Now.Minute).Replace(变量集.即时信息提示(120898), Now.Second)
                                写入内容 = txttemp2
                            End If
                            ' The weekday is written as its name in the current culture.
                            If 标签名称 = 变量集.即时信息提示(120906) Then
                                写入内容 = Now.ToString("dddd")
                            End If
                            If 标签名称 = 变量集.即时信息提示(120920) Then
                                写入内容 = TextBox1送货地址.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(120938) Then
                                写入内容 = TextBox1客户名称.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(120956) Then
                                写入内容 = TextBox1客户编码.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(120974) Then
                                写入内容 = TextBox1客户id.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(120992) Then
                                写入内容 = TextBox1联系人.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(121012) Then
                                写入内容 = TextBox1手机.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(121030) Then
                                写入内容 = TextBox1电话.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(121048) Then
                                写入内容 = TextBox2传真.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(121066) Then
                                写入内容 = TextBox1客户QQ.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(121084) Then
                                写入内容 = TextBox1客户邮箱.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(121102) Then
                                写入内容 = TextBox1客户网站.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(121120) Then
                                写入内容 = TextBox1客户法人代表.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(121142) Then
                                写入内容 = TextBox1客户开户银行.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(121164) Then
                                写入内容 = TextBox1客户银行帐号.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(121186) Then
                                写入内容 = TextBox1客户银行开户名称.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(121212) Then
                                写入内容 = TextBox1客户注册资金.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(121234) Then
                                写入内容 = TextBox1客户自定义1.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(121256) Then
                                写入内容 = TextBox1客户自定义2.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(121278) Then
                                写入内容 = TextBox1客户自定义3.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(121300) Then
                                写入内容 = TextBox1客户自定义4.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(121322) Then
                                写入内容 = TextBox1客户自定义5.Text.Trim
                            End If
                            If 标签名称 = 变量集.即时信息提示(121344) Then
                                写入内容 = TextBox1客户自定义6.Text.Trim
                            End If

                            ' The product-table label does not fill its own cell. Its address is
                            ' kept in 经过行数 for the column widening after the loop, and the product
                            ' fields are laid out from the grid instead.
                            If 标签名称 = 变量集.即时信息提示(121366) Then
                                '从这里开始
                                经过行数 = 标签内容
                                ' Each product field has a cell address from the label list (e.g.
                                ' 品名) and a row text taken from that address (e.g. 品名行). Both are
                                ' rewritten as the grid rows are written.
                                Dim 品名 As String = ""
                                Dim 品名行 As String = ""
                                Dim 规格 As String = ""
                                Dim 规格行 As String = ""
                                Dim 制造商 As String = ""
                                Dim 制造商行 As String = ""

                                Dim 产品编码 As String = ""
                                Dim 产品编码行 As String = ""

                                Dim 单位 As String = ""
                                Dim 单位行 As String = ""

                                Dim 数量 As String = ""
                                Dim 数量行 As String = ""

                                Dim 单价 As String = ""
                                Dim 单价行 As String = ""
                                Dim 金额 As String = ""
                                Dim 金额行 As String = ""
                                Dim 序号 As String = ""
                                Dim 序号行 As String = ""
                                Dim 备注 As String = ""
                                Dim 备注行 As String = ""

                                Dim 产品自定义1 As String = ""
                                Dim 产品自定义1行 As String = ""

                                Dim 产品自定义2 As String = ""
                                Dim 产品自定义2行 As String = ""

                                Dim 产品自定义3 As String = ""
                                Dim 产品自定义3行 As String = ""

                                Dim 产品自定义4 As String = ""
                                Dim 产品自定义4行 As String = ""

                                ' The whole label list is scanned again, so the product field
                                ' lines may sit before or after the product-table line. If a field
                                ' name appears twice, the later line's address wins.
                                Dim zongshu = RichTextBox1xls标签.Lines.Length
                                Dim zongshu2 = zongshu.ToString
                                For 第二行 As Integer = 0 To zongshu2 - 1
                                    Dim get标签内容 As String = RichTextBox1xls标签.Lines(第二行).ToString.Trim
                                    '获取内容
                                    Dim get临时标签 As String = ""
                                    ' A product field line without "=" throws when its value is
                                    ' read. The inner Catch then reports it, and the whole product
                                    ' table is left unfilled.
                                    Dim get临时标签行列() As String = get标签内容.Split("=")
                                    ' Only the part before the first "=" picks the field. Lines
                                    ' whose name is empty are ignored.
                                    get临时标签 = get临时标签行列(0).Trim
                                    If get临时标签 <> "" Then
                                        ' Select Case takes the first key text that equals the
                                        ' name. Names matching no product key leave every field
                                        ' address unchanged.
                                        Select Case get临时标签
                                            Case 变量集.即时信息提示(121382)
                                                品名 = get临时标签行列(1).Trim
                                            Case 变量集.即时信息提示(121396)
                                                规格 = get临时标签行列(1).Trim
                                            Case 变量集.即时信息提示(121412)
                                                制造商 = get临时标签行列(1).Trim
                                            Case 变量集.即时信息提示(121428)
                                                产品编码 = get临时标签行列(1).Trim
                                            Case 变量集.即时信息提示(121444)
                                                单位 = get临时标签行列(1).Trim
                                            Case 变量集.即时信息提示(121460)
                                                数量 = get临时标签行列(1).Trim
                                            Case 变量集.即时信息提示(121476)
                                                单价 = get临时标签行列(1).Trim
                                            Case 变量集.即时信息提示(121492)
                                                金额 = get临时标签行列(1).Trim
                                            Case 变量集.即时信息提示(121508)
                                                序号 = get临时标签行列(1).Trim
                                            Case 变量集.即时信息提示(121528)
                                                备注 = get临时标签行列(1).Trim

                                            Case 变量集.即时信息提示(121548)
                                                产品自定义1 = get临时标签行列(1).Trim
                                            Case 变量集.即时信息提示(121568)
                                                产品自定义2 = get临时标签行列(1).Trim
                                            Case 变量集.即时信息提示(121588)
                                                产品自定义3 = get临时标签行列(1).Trim
                                            Case 变量集.即时信息提示(121608)
                                                产品自定义4 = get临时标签行列(1).Trim
                                        End Select
                                    End If
                                Next
                                品名行 = 取单元格行号(品名)
                                规格行 = 取单元格行号(规格)
                                制造商行 = 取单元格行号(制造商)
                                产品编码行 = 取单元格行号(产品编码)
                                单位行 = 取单元格行号(单位)
                                数量行 = 取单元格行号(数量)
                                单价行 = 取单元格行号(单价)
                                金额行 = 取单元格行号(金额)
                                序号行 = 取单元格行号(序号)
                                备注行 = 取单元格行号(备注)
                                产品自定义1行 = 取单元格行号(产品自定义1)
                                产品自定义2行 = 取单元格行号(产品自定义2)
                                产品自定义3行 = 取单元格行号(产品自定义3)
                                产品自定义4行 = 取单元格行号(产品自定义4)
                                ' Before the loop, 取单元格行号 reduces each address to the row part
                                ' that gets shifted. 产生几个自动行数 is the step added before each write.
                                ' It is 0 for the first grid row, so the template rows are used as
                                ' given. It is set to 1 at the end of every pass, so each later
                                ' grid row lands one row below the previous one.
                                Dim 产生几个自动行数 As Integer = 0
                                ' Every grid row is written, each into the next row down. Whatever
                                ' the template holds in those rows below the first product row is
                                ' overwritten.
                                For i_i = 0 To DataGridView1产品列表.RowCount - 1
                                    ' Every product cell must hold a value. A cell whose Value is
                                    ' Nothing throws here, and the remaining product rows are
                                    ' skipped and reported. The column names are looked up by
                                    ' key, so they must match the grid's column names.
                                    Dim get品名行 As String = DataGridView1产品列表.Rows(i_i).Cells(变量集.即时信息提示(121628)).Value.ToString.Trim
                                    Dim get规格行 As String = DataGridView1产品列表.Rows(i_i).Cells(变量集.即时信息提示(121650)).Value.ToString.Trim
                                    Dim get制造商行 As String = DataGridView1产品列表.Rows(i_i).Cells(变量集.即时信息提示(121676)).Value.ToString.Trim
                                    Dim get产品编码行 As String = DataGridView1产品列表.Rows(i_i).Cells(变量集.即时信息提示(121698)).Value.ToString.Trim
                                    Dim get单位行 As String = DataGridView1产品列表.Rows(i_i).Cells(变量集.即时信息提示(121720)).Value.ToString.Trim
                                    Dim get数量行 As String = DataGridView1产品列表.Rows(i_i).Cells(变量集.即时信息提示(121742)).Value.ToString.Trim
                                    Dim get单价行 As String = DataGridView1产品列表.Rows(i_i).Cells(变量集.即时信息提示(121764)).Value.ToString.Trim
                                    Dim get金额行 As String = DataGridView1产品列表.Rows(i_i).Cells(变量集.即时信息提示(121786)).Value.ToString.Trim
                                    Dim get序号行 As String = DataGridView1产品列表.Rows(i_i).Cells(变量集.即时信息提示(121808)).Value.ToString.Trim
                                    Dim get备注行 As String = DataGridView1产品列表.Rows(i_i).Cells(变量集.即时信息提示(121834)).Value.ToString.Trim
                                    Dim get产品自定义1行 As String = DataGridView1产品列表.Rows(i_i).Cells(变量集.即时信息提示(121860)).Value.ToString.Trim
                                    Dim get产品自定义2行 As String = DataGridView1产品列表.Rows(i_i).Cells(变量集.即时信息提示(121886)).Value.ToString.Trim
                                    Dim get产品自定义3行 As String = DataGridView1产品列表.Rows(i_i).Cells(变量集.即时信息提示(121912)).Value.ToString.Trim
                                    Dim get产品自定义4行 As String = DataGridView1产品列表.Rows(i_i).Cells(变量集.即时信息提示(121938)).Value.ToString.Trim

                                    ' A blank specification is replaced by the key text 121964
                                    ' before it is written.
                                    If get规格行 = "" Then
                                        get规格行 = 变量集.即时信息提示(121964)
                                    End If
                                    ' Example with 品名 = B5 and row text 5. First grid row: step 0,
                                    ' the row stays 5 and B5 gets the name. Second row: the row
                                    ' becomes 6, the 5 inside the address becomes 6, and the write
                                    ' goes to B6. Third row: 6 becomes 7, giving B7. The row text
                                    ' is a string; it turns numeric only for the addition and the
                                    ' subtraction.
                                    If 品名行.Trim <> "" Then
                                        品名行 = 品名行 + 产生几个自动行数
                                        品名 = 品名.Replace(品名行 - 产生几个自动行数, 品名行)
                                        ' A Range whose start and end are the same address is the
                                        ' single cell at that address.
                                        Dim ss2 As Excel.Range = oSheet.Range(品名, 品名)
                                        ss2.Value2 = get品名行.Trim
                                        ' AutoFit sizes the whole column to its widest content at
                                        ' this moment, including template text in other rows. It
                                        ' is repeated after each write, so the final width
                                        ' reflects every row written.
                                        ss2.EntireColumn.AutoFit()
                                    End If
                                    If 规格行.Trim <> "" Then
                                        规格行 = 规格行 + 产生几个自动行数
                                        规格 = 规格.Replace(规格行 - 产生几个自动行数, 规格行)
                                        Dim ss2 As Excel.Range = oSheet.Range(规格, 规格)
                                        ' Only the first 25 characters of the specification are
                                        ' written, and the cell is left-aligned. All other fields
                                        ' are written in full and keep the template's alignment.
                                        ss2.Value2 = Strings.Left(get规格行.Trim, 25)
                                        ss2.HorizontalAlignment = Excel.XlHAlign.xlHAlignLeft
                                        ss2.EntireColumn.AutoFit()
                                    End If
                                    ' The remaining fields follow the same shift-and-write
                                    ' pattern, each with its own address and row text. Fields may
                                    ' start on different template rows and still move down
                                    ' together.
                                    If 制造商行.Trim <> "" Then
                                        制造商行 = 制造商行 + 产生几个自动行数
                                        制造商 = 制造商.Replace(制造商行 - 产生几个自动行数, 制造商行)
                                        Dim ss2 As Excel.Range = oSheet.Range(制造商, 制造商)
                                        ss2.Value2 = get制造商行.Trim
                                        ss2.EntireColumn.AutoFit()
                                    End If
                                    If 产品编码行.Trim <> "" Then
                                        产品编码行 = 产品编码行 + 产生几个自动行数
                                        产品编码 = 产品编码.Replace(产品编码行 - 产生几个自动行数, 产品编码行)
                                        Dim ss2 As Excel.Range = oSheet.Range(产品编码, 产品编码)
                                        ss2.Value2 = get产品编码行.Trim
                                        ss2.EntireColumn.AutoFit()
                                    End If
                                    If 单位行.Trim <> "" Then
                                        单位行 = 单位行 + 产生几个自动行数
                                        单位 = 单位.Replace(单位行 - 产生几个自动行数, 单位行)
                                        Dim ss2 As Excel.Range = oSheet.Range(单位, 单位)
                                        ss2.Value2 = get单位行.Trim
                                        ss2.EntireColumn.AutoFit()
                                    End If
                                    If 数量行.Trim <> "" Then
                                        数量行 = 数量行 + 产生几个自动行数
                                        数量 = 数量.Replace(数量行 - 产生几个自动行数, 数量行)
                                        Dim ss2 As Excel.Range = oSheet.Range(数量, 数量)
                                        ss2.Value2 = get数量行.Trim
                                        ss2.EntireColumn.AutoFit()
                                    End If
                                    If 单价行.Trim <> "" Then
                                        单价行 = 单价行 + 产生几个自动行数
                                        单价 = 单价.Replace(单价行 - 产生几个自动行数, 单价行)
                                        Dim ss2 As Excel.Range = oSheet.Range(单价, 单价)
                                        ss2.Value2 = get单价行.Trim
                                        ss2.EntireColumn.AutoFit()
                                    End If
                                    If 金额行.Trim <> "" Then
                                        金额行 = 金额行 + 产生几个自动行数
                                        金额 = 金额.Replace(金额行 - 产生几个自动行数, 金额行)
                                        Dim ss2 As Excel.Range = oSheet.Range(金额, 金额)
                                        ss2.Value2 = get金额行.Trim
                                        ss2.EntireColumn.AutoFit()
                                    End If
                                    ' The serial number is copied from the grid column; it is not
                                    ' counted here.
                                    If 序号行.Trim <> "" Then
                                        序号行 = 序号行 + 产生几个自动行数
                                        序号 = 序号.Replace(序号行 - 产生几个自动行数, 序号行)
                                        Dim ss2 As Excel.Range = oSheet.Range(序号, 序号)
                                        ss2.Value2 = get序号行.Trim
                                        ss2.EntireColumn.AutoFit()
                                    End If
                                    If 备注行.Trim <> "" Then
                                        备注行 = 备注行 + 产生几个自动行数
                                        备注 = 备注.Replace(备注行 - 产生几个自动行数, 备注行)
                                        Dim ss2 As Excel.Range = oSheet.Range(备注, 备注)
                                        ss2.Value2 = get备注行.Trim
                                        ss2.EntireColumn.AutoFit()
                                    End If
                                    If 产品自定义1行.Trim <> "" Then
                                        产品自定义1行 = 产品自定义1行 + 产生几个自动行数
                                        产品自定义1 = 产品自定义1.Replace(产品自定义1行 - 产生几个自动行数, 产品自定义1行)
                                        Dim ss2 As Excel.Range = oSheet.Range(产品自定义1, 产品自定义1)
                                        ss2.Value2 = get产品自定义1行.Trim
                                        ss2.EntireColumn.AutoFit()
                                    End If
                                    If 产品自定义2行.Trim <> "" Then
                                        产品自定义2行 = 产品自定义2行 + 产生几个自动行数
                                        产品自定义2 = 产品自定义2.Replace(产品自定义2行 - 产生几个自动行数, 产品自定义2行)
                                        Dim ss2 As Excel.Range = oSheet.Range(产品自定义2, 产品自定义2)
                                        ss2.Value2 = get产品自定义2行.Trim
                                        ss2.EntireColumn.AutoFit()
                                    End If
                                    If 产品自定义3行.Trim <> "" Then
                                        产品自定义3行 = 产品自定义3行 + 产生几个自动行数
                                        产品自定义3 = 产品自定义3.Replace(产品自定义3行 - 产生几个自动行数, 产品自定义3行)
                                        Dim ss2 As Excel.Range = oSheet.Range(产品自定义3, 产品自定义3)
                                        ss2.Value2 = get产品自定义3行.Trim
                                        ss2.EntireColumn.AutoFit()
                                    End If
                                    If 产品自定义4行.Trim <> "" Then
                                        产品自定义4行 = 产品自定义4行 + 产生几个自动行数
                                        产品自定义4 = 产品自定义4.Replace(产品自定义4行 - 产生几个自动行数, 产品自定义4行)
                                        Dim ss2 As Excel.Range = oSheet.Range(产品自定义4, 产品自定义4)
                                        ss2.Value2 = get产品自定义4行.Trim
                                        ss2.EntireColumn.AutoFit()
                                    End If
                                    产生几个自动行数 = 1
                                Next
                            Else
                                ' Names containing the key text 121976 are not written at all in
                                ' this branch, and the list box is not updated for them.
                                If 标签名称.Contains(变量集.即时信息提示(121976)) = True Then

                                Else
                                    ' Every other label with an address reaches here, including
                                    ' names that matched no key above.
                                    Dim ss As Excel.Range = oSheet.Range(标签内容, 标签内容)
                                    ' An address already written in this run gets the key text
                                    ' 121986 plus the new value appended to its current content.
                                    ' Example: two labels pointing at C3 with values X and Y leave
                                    ' X, then that joiner, then Y in C3. Cells written by the
                                    ' product table are never recorded here, so a general label
                                    ' aimed at one of them overwrites it.
                                    If ListBox1使用过标签集.Items.Contains(标签内容) = True Then
                                        ss.Value2 &= 变量集.即时信息提示(121986) & 写入内容
                                        ListBox1使用过标签集.Items.Add(标签内容)
                                    Else
                                        ss.Value2 = 写入内容
                                        ListBox1使用过标签集.Items.Add(标签内容)
                                    End If
                                    ss.EntireColumn.AutoFit()
                                End If
                            End If
                        End If
' Skipped lines jump here. The label sits before the Catch, so the Try body ends normally.
xiajiahao:
                    Catch ex As Exception
                        错误处理(ex)
                    End Try
                Next
                ' 经过行数 is only set when the product-table line is present. Without that line there
                ' is no product-name column to widen, and the sheet is printed as filled.
                Dim ss3 As Excel.Range = If(经过行数 <> "", oSheet.Range(经过行数, 经过行数), Nothing)
                ' The minimum width comes from the text box through implicit conversion.
                ' Non-numeric text throws outside the inner Try, so the outer Catch handles it and
                ' nothing is printed.
                Dim 产品名称最小宽度 = 0
                If TextBox1Excel模板产品名称宽度.Text.Trim <> "" Then
                    产品名称最小宽度 = TextBox1Excel模板产品名称宽度.Text.Trim
                End If
                ' Range.Width is in points, while ColumnWidth is in character units. The loop adds
                ' 2 units at a time and checks the width in points again until it reaches the
                ' minimum. With a minimum of 0, or a column already wide enough, it exits at once.
                Do
                    Try
                        If ss3 IsNot Nothing AndAlso ss3.Width < 产品名称最小宽度 Then
                            ss3.ColumnWidth += 2
                        Else
                            Exit Do
                        End If

                    Catch ex2 As Exception
                        ' A failure while widening is logged and only stops the widening. The
                        ' filled sheet is still printed.
                        WriteErrorLog(ex2)
                        Exit Do
                    End Try
                Loop
                ' Both margins are in points and are converted implicitly from the text boxes.
                ' Non-numeric text throws to the outer Catch, and the sheet is not printed.
                oSheet.PageSetup.TopMargin = TextBox1上移.Text.Trim
                oSheet.PageSetup.LeftMargin = TextBox1左移.Text.Trim
                oSheet.PageSetup.PrintGridlines = False
                oSheet.PageSetup.CenterHorizontally = True
                ' PrintOut with no arguments prints one copy of the sheet on Excel's active
                ' printer, with no dialog.
                oSheet.PrintOut()
                ' clear() runs only after PrintOut returns. Any exception before this point skips
                ' it.
                clear()
            End If
        Catch ex As Exception
            ' Errors here are only written to the log. Errors on single label lines go to 错误处理
            ' instead.
            WriteErrorLog(ex)
        Finally
            ' Closing with False discards every change, so the template file on disk stays as it
            ' was for the next print.
            If objBook IsNot Nothing Then objBook.Close(False)
            ' Close runs first, so the workbook is released before the Excel instance is told to
            ' quit.
            If oExcel IsNot Nothing Then oExcel.Quit()
        End Try
    End Sub

    
End Class
