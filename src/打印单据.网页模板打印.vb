' Turns an encrypted HTML print template into a filled page for the current order and loads it
' into the print browser. The template is read from 默认模板地址 and decrypted. It then goes through an
' ordered chain of string replacements: header fields, custom label lines, total and code blocks,
' timestamps, removed blocks, product rows from DataGridView1产品列表, customer fields, and finally
' zoom, offset and title styles. Rows are filled in place, and the unfilled row markup captured
' first is put back into numbered blocks so each next row finds fresh column markers. The page is
' written to 当前打印模板.html, navigated to, and Timer1确定打印 is started for the following step.
Imports Microsoft.VisualBasic.FileIO
Imports System.IO
Imports System.Drawing.Printing
Imports System.Management
Imports Microsoft.Office.Interop
Imports System.Text.RegularExpressions
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class 打印单据
    Inherits System.Windows.Forms.Form

    Sub 读取模板内容()
        ' Any failure inside ends here. Examples are a blank or non-numeric 统计数量 or 统计总额 reaching
        ' CSng or CDbl, or a non-numeric 左移 or 上移 reaching CInt. The outer Catch logs it, and the
        ' method stops without writing or showing the page.
        Try

            ' An empty 模板文件名 makes the call do nothing. Otherwise it must hold a name relative to
            ' 默认模板地址, because the next lines overwrite it with the full path. Calling again
            ' without resetting it would join the folder onto the name twice.
            If 模板文件名 <> "" Then
                模板内文件内容 = ""
                模板文件名 = 默认模板地址 & "\" & 模板文件名 '载入模板文件
                模板内文件内容 = My.Computer.FileSystem.ReadAllText(模板文件名) '读取模板内文本内容
                模板内文件内容 = DecryptText(模板内文件内容, GetKey("YOUR_TEMPLATE_KEY"))
                模板内文件内容 = 模板内文件内容.Replace("【替换标记一】", "【替换内容一】")
                模板内文件内容 = 模板内文件内容.Replace("【替换标记二】", "【替换内容二】")
                模板内文件内容 = 模板内文件内容.Replace("【标题】", CStr(标题))
                模板内文件内容 = 模板内文件内容.Replace("【传入目录】", CStr(Application.StartupPath & "\Default\" & 传入目录))
                模板内文件内容 = 模板内文件内容.Replace("【网络目录】", CStr(网络目录))
                模板内文件内容 = 模板内文件内容.Replace("【下载目录】", CStr(下载目录))
                模板内文件内容 = 模板内文件内容.Replace("【公司名称】", CStr(公司名称))
                模板内文件内容 = 模板内文件内容.Replace("【公司地址】", CStr(公司地址))
                模板内文件内容 = 模板内文件内容.Replace("【公司邮编】", CStr(公司邮编))
                模板内文件内容 = 模板内文件内容.Replace("【公司电话】", CStr(公司电话))
                模板内文件内容 = 模板内文件内容.Replace("【公司手机】", CStr(公司手机1))
                模板内文件内容 = 模板内文件内容.Replace("【制表人】", Me.TextBox1制表人.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【制表日期】", Me.TextBox1制表日期.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【送货车】", Me.ComboBox1送货车.Text)
                模板内文件内容 = 模板内文件内容.Replace("【备注】", Me.TextBox1备注.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【结算方式】", Me.ComboBox1结账方式.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【送货日期】", CStr(Me.DateTimePicker1送货日期.Value))
                模板内文件内容 = 模板内文件内容.Replace("【合同编号】", Me.TextBox2合同编号.Text)
                模板内文件内容 = 模板内文件内容.Replace("【业务员】", Me.ComboBox1业务员.Text)
                模板内文件内容 = 模板内文件内容.Replace("【单号】", Me.TextBox1单号.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【数量合计】", 数值转中文(CSng(Me.TextBox1统计数量.Text.Trim())))
                模板内文件内容 = 模板内文件内容.Replace("【总额】", 金额转大写(CDbl(Me.TextBox1统计总额.Text.Trim())))
                模板内文件内容 = 模板内文件内容.Replace("【运费】", Me.TextBox1运费.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【优惠】", Me.TextBox1优惠.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【优惠后总额】", Me.TextBox1优惠后总额.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【标识】", CStr(当前订单id))
                模板内文件内容 = 模板内文件内容.Replace("【备注1】", Me.TextBox1备注1.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【备注2】", Me.TextBox1备注2.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【备注3】", Me.TextBox1备注3.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【备注4】", Me.TextBox1备注4.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【备注5】", Me.TextBox1备注5.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【备注6】", Me.TextBox1备注6.Text.Trim())

                ' The label box is refreshed from 自定义字段 on every call, so the lines parsed below
                ' always match that field's current text.
                Me.RichTextBox1自定义标签.Text = Me.RichTextBox1自定义字段.Text
                '读取附加标签
                If Me.RichTextBox1自定义标签.Text.Trim <> "" Then
                    For gas As Integer = 0 To Me.RichTextBox1自定义标签.Lines.Length - 1
                        Dim gs As String = Me.RichTextBox1自定义标签.Lines(gas).ToString.Trim
                        If gs.Trim <> "" AndAlso gs.Contains("=") Then
                            ' Each line must be "name=value". For example, "重量=5kg" fills 【标签重量】
                            ' with "5kg". A line without "=" is skipped. Text after a second "=" is
                            ' dropped. A value of 【空】 blanks the label.
                            Dim gs2() As String = gs.Split("="c)
                            模板内文件内容 = 模板内文件内容.Replace("【标签" + gs2(0).ToString.Trim + "】", gs2(1).ToString.Trim.Replace("【空】", ""))
                        End If
                    Next
                End If
                '*****************************************表一
                Dim s0 As MatchCollection = 正则取中间文本集合("<!--表一-->", "<!--", 模板内文件内容)
                If s0.Count > 0 Then
                    For i1 As Integer = 0 To s0.Count - 1
                        ' The match values come from the text after each <!--表一--> marker, but the
                        ' replace key wraps that text in 【获取总额开始】 and 【获取总额结束】. A total block is
                        ' therefore formatted only when its inner text equals such a match. The
                        ' total is read again with CSng on each pass.
                        Dim delsd As String = s0(i1).Value.ToString()
                        模板内文件内容 = 模板内文件内容.Replace("【获取总额开始】" & delsd & "【获取总额结束】", 格式化金额(CSng(TextBox1统计总额.Text), delsd))
                    Next
                End If
                ' Here the matches are taken between the same markers used in the replace key, so
                ' the inner text of every 【获取验证码开始】 block is passed to 生成验证码 along with the total.
                Dim s00 As MatchCollection = 正则取中间文本集合("【获取验证码开始】", "【获取验证码结束】", 模板内文件内容)
                If s00.Count > 0 Then
                    For i2 As Integer = 0 To s00.Count - 1
                        Dim delsd As String = s00(i2).Value.ToString()

                        模板内文件内容 = 模板内文件内容.Replace("【获取验证码开始】" & delsd & "【获取验证码结束】", 生成验证码(CSng(TextBox1统计总额.Text), delsd))
                    Next
                End If
                ' Every 【获取时间戳开始】 must be closed by 【获取时间戳结束】. The replace key includes the end
                ' marker, so a start marker without it is left in the page and ends this loop.
                While (模板内文件内容.Contains("【获取时间戳开始】"))
                    Dim delsd As String = GetBetween("【获取时间戳开始】", "【获取时间戳结束】", 模板内文件内容)
                    If Not 模板内文件内容.Contains("【获取时间戳开始】" & delsd & "【获取时间戳结束】") Then Exit While
                    ' The parts become plain integers with no zero padding, in this order, and
                    ' "MM" is replaced before the case-distinct "mm". For example, content "MM/dd
                    ' HH:mm" at month 3, day 7, 9:05 becomes "3/7 9:5".
                    Dim delsd2 As String = delsd.Replace("yyyy", CStr(Now.Year)).Replace("MM", CStr(Now.Month)).Replace("dd", CStr(Now.Day)).Replace("HH", CStr(Now.Hour)).Replace("mm", CStr(Now.Minute)).Replace("ss", CStr(Now.Second))
                    模板内文件内容 = 模板内文件内容.Replace("【获取时间戳开始】" & delsd & "【获取时间戳结束】", delsd2)
                End While

                模板内文件内容 = 模板内文件内容.Replace("[星期］", Now.ToString("dddd"))
                ' As with 表一, a removal block is deleted only when its inner text equals text
                ' found after a <!--获取要移除的标签--> marker. Other blocks keep their markers in the
                ' page.
                Dim ms20 As MatchCollection = 正则取中间文本集合("<!--获取要移除的标签-->", "<!--", 模板内文件内容)
                If ms20.Count > 0 Then
                    For i2 As Integer = 0 To ms20.Count - 1
                        Dim delsd As String = ms20(i2).Value.ToString()
                        模板内文件内容 = 模板内文件内容.Replace("【获取要移除的标签开始】" & delsd & "【获取要移除的标签结束】", "")
                    Next
                End If
                '*****************************************表一结束
                '*****************************************表二
                Dim ms2 As MatchCollection = 正则取中间文本集合("<!--表二-->", "<!--", 模板内文件内容)
                ' 表二 blocks are cut out here, before the rows are filled, under the same rule of
                ' matching the text after <!--表二-->.
                If ms2.Count > 0 Then
                    For i2 As Integer = 0 To ms2.Count - 1
                        Dim delsd As String = ms2(i2).Value.ToString()
                        模板内文件内容 = 模板内文件内容.Replace("【获取表二开始】" & delsd & "【获取表二结束】", "")
                    Next
                End If

                '*****************************************表二结束
                Try
                    ' tbc is captured once, before any row marker is replaced. It therefore keeps
                    ' the unfilled column markers and serves as the fresh row copy inserted after
                    ' each row.
                    Dim tbc As String = GetBetween("<!--获取表一的内容开始-->", "<!--获取表一的内容结束-->", 模板内文件内容)
                    For i3 As Integer = 0 To DataGridView1产品列表.RowCount - 1
                        ' Rows whose 条形码 cell is Nothing are skipped. Any other cell that is
                        ' Nothing throws on ToString. The inner Catch then logs it and stops the
                        ' remaining rows, while the customer fields below are still filled. Columns
                        ' the grid does not have give empty text.
                        If Not DataGridView1产品列表.Rows(i3).Cells("条形码").Value Is Nothing Then
                            Dim tjixuhao As String = DataGridView1产品列表.Rows(i3).Cells("序号").Value.ToString.Trim
                            Dim tchandiid As String = DataGridView1产品列表.Rows(i3).Cells("条形码").Value.ToString.Trim
                            Dim txuhao As String = DataGridView1产品列表.Rows(i3).Cells("单位").Value.ToString.Trim
                            ' Locals set to "" have no grid column. Markers such as <!--款式-->,
                            ' <!--尺码-->, <!--品牌-->, <!--体积--> and <!--批号--> therefore always
                            ' become empty text, and <!--统计2--> becomes &nbsp;.
                            Dim tguigeid As String = ""
                            Dim tchengdanshijian As String = DataGridView1产品列表.Rows(i3).Cells("产地").Value.ToString.Trim
                            Dim tchandiqddd As String = ""
                            Dim ttechu As String = ""
                            Dim xuqiubeizhu As String = ""
                            ' The local names do not follow their columns: 单价 feeds <!--单价-->, 数量
                            ' feeds <!--数量--> and 备注 feeds <!--备注编程-->. When remapping a column,
                            ' follow the Replace calls rather than the names.
                            Dim tchandiqddbadk As String = DataGridView1产品列表.Rows(i3).Cells("单价").Value.ToString.Trim
                            Dim txuqiushijian As String = DataGridView1产品列表.Rows(i3).Cells("数量").Value.ToString.Trim
                            Dim txuqiuliang As String = ""
                            Dim txuqiuxian As String = ""
                            Dim tfasongshijian As String = DataGridView1产品列表.Rows(i3).Cells("备注").Value.ToString.Trim
                            Dim txuqiuid As String = ""
                            Dim ttouukl As String = ""
                            ' These four cells are not trimmed here. Trimming happens in the
                            ' Replace calls below, and the blank check on 名称 also trims.
                            Dim tchandiname As String = DataGridView1产品列表.Rows(i3).Cells("名称").Value.ToString
                            Dim tguige As String = DataGridView1产品列表.Rows(i3).Cells("规格").Value.ToString
                            Dim tyanse As String = DataGridView1产品列表.Rows(i3).Cells("颜色").Value.ToString
                            Dim tjine As String = DataGridView1产品列表.Rows(i3).Cells("金额").Value.ToString
                            Dim txiaoji As String = ""
                            Dim tzhekou As String = ""
                            Dim tzhongliang As String = DataGridView1产品列表.Rows(i3).Cells("重量").Value.ToString
                            Dim ttiji As String = ""
                            Dim tjianshu As String = ""
                            Dim tpihao As String = ""

                            ' A blank 统计2 becomes &nbsp; so its HTML cell still renders.
                            If xuqiubeizhu.Trim = "" Then
                                xuqiubeizhu = "&nbsp;"
                            End If
                            ' A blank 名称 (the trailing row) ends the fill, and later rows are not printed.
                            ' Otherwise each value takes the place of its column marker; the next
                            ' row's markers come from the fresh row copy put in below. Every
                            ' occurrence of a marker in the page gets the value.
                            If tchandiname.Trim = "" Then
                                tchandiid = "&nbsp;"
                                Exit For
                            End If
                            模板内文件内容 = 模板内文件内容.Replace("<!--下载目录-->", ttouukl.Trim())
                            模板内文件内容 = 模板内文件内容.Replace("<!--名称-->", tchandiname.Trim())
                            模板内文件内容 = 模板内文件内容.Replace("<!--规格-->", tguige.Trim())
                            模板内文件内容 = 模板内文件内容.Replace("<!--颜色-->", tyanse.Trim())
                            模板内文件内容 = 模板内文件内容.Replace("<!--金额-->", tjine.Trim())
                            模板内文件内容 = 模板内文件内容.Replace("<!--小计-->", txiaoji.Trim())
                            模板内文件内容 = 模板内文件内容.Replace("<!--折扣-->", tzhekou.Trim())
                            模板内文件内容 = 模板内文件内容.Replace("<!--重量-->", tzhongliang.Trim())
                            模板内文件内容 = 模板内文件内容.Replace("<!--体积-->", ttiji.Trim())
                            模板内文件内容 = 模板内文件内容.Replace("<!--件数-->", tjianshu.Trim())
                            模板内文件内容 = 模板内文件内容.Replace("<!--批号-->", tpihao.Trim())
                            模板内文件内容 = 模板内文件内容.Replace("<!--序号-->", tjixuhao.Trim())
                            模板内文件内容 = 模板内文件内容.Replace("<!--条形码-->", tchandiid.Trim())
                            模板内文件内容 = 模板内文件内容.Replace("<!--单位-->", txuhao.Trim())
                            模板内文件内容 = 模板内文件内容.Replace("<!--款式-->", tguigeid.Trim())
                            模板内文件内容 = 模板内文件内容.Replace("<!--产地-->", tchengdanshijian.Trim())
                            模板内文件内容 = 模板内文件内容.Replace("<!--尺码-->", tchandiqddd.Trim())
                            模板内文件内容 = 模板内文件内容.Replace("<!--品牌-->", ttechu.Trim())
                            模板内文件内容 = 模板内文件内容.Replace("<!--统计2-->", xuqiubeizhu.Trim())
                            模板内文件内容 = 模板内文件内容.Replace("<!--单价-->", tchandiqddbadk.Trim())
                            模板内文件内容 = 模板内文件内容.Replace("<!--数量-->", txuqiushijian.Trim())
                            模板内文件内容 = 模板内文件内容.Replace("<!--统计1-->", txuqiuliang.Trim())
                            模板内文件内容 = 模板内文件内容.Replace("<!--统计3-->", txuqiuxian.Trim())
                            模板内文件内容 = 模板内文件内容.Replace("<!--备注编程-->", tfasongshijian.Trim())
                            模板内文件内容 = 模板内文件内容.Replace("<!--局域网-->", txuqiuid.Trim())
                            '*************************************表二
                            Dim ms2s As MatchCollection = 正则取中间文本集合("<!--获取表二的内容开始-->", "<!--获取表二的内容结束-->", 模板内文件内容)
                            ' Each statistic block is filled from its own statistic cell; an empty
                            ' or non-numeric statistic counts as 0.
                            If ms2s.Count > 0 Then
                                ' Matches come from between the 获取表二的内容 markers, while the key
                                ' uses the 统计1 markers, so only blocks with matching inner text
                                ' are replaced. txuqiuliang is always empty here, so the value
                                ' formatted is 0.
                                For i2 As Integer = 0 To ms2s.Count - 1
                                    Dim delsd As String = ms2s(i2).Value.ToString()

                                    模板内文件内容 = 模板内文件内容.Replace("【获取统计1开始】" & delsd & "【获取统计1结束】", 格式化金额(Val(txuqiuliang.Trim()), delsd))
                                Next
                            End If
                            ' These matches are gathered once per row, after that row's markers
                            ' were filled. A 统计2 block is replaced on the first row that finds it,
                            ' and later rows only reach blocks brought in by a fresh row copy.
                            Dim ms3sq3 As MatchCollection = 正则取中间文本集合("【获取统计2开始】", "【获取统计2结束】", 模板内文件内容)
                            If ms3sq3.Count > 0 Then
                                For i2 As Integer = 0 To ms3sq3.Count - 1
                                    Dim delsd As String = ms3sq3(i2).Value.ToString()

                                    模板内文件内容 = 模板内文件内容.Replace("【获取统计2开始】" & delsd & "【获取统计2结束】", 生成验证码(Val(xuqiubeizhu.Trim()), delsd))
                                Next
                            End If


                            ' The last row never inserts a copy. The next row's 名称 is read with
                            ' ToString, so a Nothing there throws into the inner Catch. For three
                            ' filled rows, blocks numbered 1 and 2 are replaced after rows 0 and
                            ' 1, so the template needs one numbered block for each row after the
                            ' first.
                            If i3 < (Me.DataGridView1产品列表.RowCount - 1) AndAlso DataGridView1产品列表.Rows(i3 + 1).Cells("名称").Value.ToString.Trim() <> "" Then
                                ' When there is a next row with a 名称, the block numbered i3+1 is
                                ' replaced by the clean row template tbc. For example, after
                                ' row 0 the block between "<!--获取表三的内容开始1-->" and
                                ' "<!--获取表三的内容结束1-->" becomes a fresh copy of the row markup.
                                Dim ms3sq As MatchCollection = 正则取中间文本集合("<!--获取表三的内容开始" & (i3 + 1) & "-->", "<!--获取表三的内容结束" & (i3 + 1) & "-->", 模板内文件内容)
                                If ms3sq.Count > 0 Then
                                    For i2 As Integer = 0 To ms3sq.Count - 1
                                        ' The key includes both numbered markers, so the block and
                                        ' its markers vanish together, and that number cannot
                                        ' match again later in the loop.
                                        Dim delsd As String = ms3sq(i2).Value.ToString()
                                        模板内文件内容 = 模板内文件内容.Replace("<!--获取表三的内容开始" & (i3 + 1) & "-->" & delsd & "<!--获取表三的内容结束" & (i3 + 1) & "-->", tbc)
                                    Next
                                End If
                            End If
                        End If
                    Next
                Catch ex As Exception
                    WriteErrorLog(ex)
                End Try
                '读取动态标签
                '*************************************************************
                模板内文件内容 = 模板内文件内容.Replace("【动态字段送货地址】", Me.TextBox1送货地址.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【动态字段客户名称】", Me.TextBox1客户名称.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【动态字段客户编码】", Me.TextBox1客户编码.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【动态字段客户id】", Me.TextBox1客户id.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【动态字段联系人】", Me.TextBox1联系人.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【动态字段手机】", Me.TextBox1手机.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【动态字段电话】", Me.TextBox1电话.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【动态字段传真】", Me.TextBox2传真.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【动态字段客户QQ】", Me.TextBox1客户QQ.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【动态字段客户邮箱】", Me.TextBox1客户邮箱.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【动态字段客户网站】", Me.TextBox1客户网站.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【动态字段客户法人代表】", Me.TextBox1客户法人代表.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【动态字段客户开户银行】", Me.TextBox1客户开户银行.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【动态字段客户银行帐号】", Me.TextBox1客户银行帐号.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【动态字段客户银行开户名称】", Me.TextBox1客户银行开户名称.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【动态字段客户注册资金】", Me.TextBox1客户注册资金.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【动态字段客户自定义1】", Me.TextBox1客户自定义1.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【动态字段客户自定义2】", Me.TextBox1客户自定义2.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【动态字段客户自定义3】", Me.TextBox1客户自定义3.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【动态字段客户自定义4】", Me.TextBox1客户自定义4.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【动态字段客户自定义5】", Me.TextBox1客户自定义5.Text.Trim())
                模板内文件内容 = 模板内文件内容.Replace("【动态字段客户自定义6】", Me.TextBox1客户自定义6.Text.Trim())
                '*************************************************************
                打印缩放值 = Me.TextBox1打印尺寸宽.Text.Trim

                ' The width text goes into the CSS zoom exactly as typed, so "0.8" gives zoom:
                ' 0.8. When it is blank, the 【修改打印页面大小】 marker stays in the page text.
                If 打印缩放值 <> "" Then
                    模板内文件内容 = 模板内文件内容.Replace("【修改打印页面大小】", "<style type=""text/css""> body { zoom:   " + 打印缩放值 + "; }</style>")
                End If

                ' A disposed print browser is replaced by a new one with the context menu, script
                ' error dialogs and scroll bars turned off. Navigate below then has a live control
                ' to load into.
                If WebBrowser1打印.IsDisposed Then
                    WebBrowser1打印 = New WebBrowser With {
                    .IsWebBrowserContextMenuEnabled = False,
                    .ScriptErrorsSuppressed = True, .ScrollBarsEnabled = False}
                End If
                Dim s As String = ""
                Dim i10 As Integer = 0
                Do
                    s = CStr(i10)
                    i10 += 1
                Loop While (Not (i10 > 100))
                ' When CustomerInfo and LicenseState both equal their decrypted values, 打印窗口标题 is
                ' cleared, which skips the title insertion further down.
                If CustomerInfo = DecryptText("ENCRYPTED_VALUE_1", GetKey("101122")) Then
                    If LicenseState = DecryptText("ENCRYPTED_VALUE_2", GetKey("304112")) Then
                        打印窗口标题 = ""
                    Else
                    End If

                End If
                ' The offsets default to 0 when the boxes are blank. For example, 左移 "5" and 上移
                ' "-3" produce left: 5px and top: -3px in the style that replaces 【设置为禁止修改模板】.
                Dim 左右内编辑偏移 As Integer = 0
                Dim 上下内编辑偏移 As Integer = 0
                If Me.TextBox1左移.Text.Trim() <> "" Then
                    左右内编辑偏移 = CInt(Me.TextBox1左移.Text.Trim())
                End If
                If Me.TextBox1上移.Text.Trim() <> "" Then
                    上下内编辑偏移 = CInt(Me.TextBox1上移.Text.Trim())
                End If
                ' The title element takes the place of the </head> tag itself, and the whole page
                ' is trimmed at the same time. With an empty title, neither happens.
                If 打印窗口标题.Trim() <> "" Then
                    模板内文件内容 = 模板内文件内容.Trim().Replace("</head>", "<title>" & 打印窗口标题 & "</title>")
                End If
                模板内文件内容 = 模板内文件内容.Replace("【设置为禁止修改模板】", "<style type=""text/css""> html { -webkit-user-modify: read-only; } body { position: relative; left: " & 左右内编辑偏移 & "px; top: " & 上下内编辑偏移 & "px; } </style>").Replace("【设置为禁止选择】", "<style type=""text/css"">   body {   -moz-user-select: none;   -webkit-user-select: none; -ms-user-select: none; -khtml-user-select: none;user-select: none;}</style>")

                ' A failed delete is ignored here. WriteAllText with append False overwrites the
                ' file anyway, and if the file is still locked, that write throws to the outer
                ' Catch instead.
                Try
                    If My.Computer.FileSystem.FileExists(默认模板地址 & "\当前打印模板.html") Then
                        System.IO.File.Delete(默认模板地址 & "\当前打印模板.html")
                    End If
                Catch ex As Exception
                End Try

                ' The page always goes to the same file name, so each call replaces the previous
                ' page. Writing it into 默认模板地址 lets relative paths in the template resolve against
                ' that folder.
                My.Computer.FileSystem.WriteAllText(默认模板地址 & "\当前打印模板.html", 模板内文件内容, False)
                WebBrowser1打印.Navigate(默认模板地址 & "\当前打印模板.html")
                ' Navigate returns before the page has loaded, so nothing more is done with it
                ' here. Enabling Timer1确定打印 at 500 ms hands the next step to its Tick handler.
                Timer1确定打印.Interval = 500
                Timer1确定打印.Enabled = True
                '******************************************************标签替换完成，显示内容，跳转网页
            End If
        Catch ex As Exception
            WriteErrorLog(ex)
        End Try
    End Sub
End Class
