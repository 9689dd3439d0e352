Imports System.IO

''' <summary>打印单据的打印：HTML、Grid++Report（.doc）与 Excel（.xls）三种模板，选模板、版面设置、自定义标签。</summary>
Public Class 打印Tests

    Private Shared ReadOnly 打印输出 As String = Path.Combine(AppPath, "打印输出")

    Private Shared Function 填好的单据(ByVal 模板 As String, ByVal 单号 As String) As 打印单据
        Dim 窗口 As 打印单据 = 打印单据Tests.填好的单据(打印单据Tests.新客户("打印客户"), 打印单据Tests.新产品("钢笔", "12"), "3")
        界面.运行(Sub()
                    窗口.TextBox1打印模板.Text = 模板
                    窗口.TextBox1运费.Text = "5"
                    窗口.TextBox1优惠.Text = "2"
                    窗口.TextBox1单号.Text = 单号
                End Sub)
        Return 窗口
    End Function

    <Fact>
    Public Sub HTML模板_保存并打印_解密填好标记写出当前打印模板_定时器打印一次后停下()
        SQL执行("update companydata set 公司全称='打印公司', mobile='13800000000'")
        Dim 窗口 As 打印单据 = 填好的单据("默认发货单.html", "DY-001")
        Dim 第二个 As Integer = 打印单据Tests.新产品("直尺", "4")
        界面.运行(Sub()
                    打印单据Tests.选中(第二个)
                    界面.引发(窗口.DataGridView1产品列表, "OnCellDoubleClick", New DataGridViewCellEventArgs(窗口.DataGridView1产品列表.Columns("名称").Index, 1))
                    打印单据Tests.编辑单元格(窗口, 1, "数量", "2")
                    界面.引发(窗口.Button1确定打印, "OnClick", EventArgs.Empty)
                    界面.等待(Function() Not 窗口.Timer1确定打印.Enabled)
                End Sub)
        Assert.Equal({"保存成功"}, 界面.消息)
        Assert.False(窗口.Timer1确定打印.Enabled)
        Assert.Equal(1, 查询表("select * from 订单 where 编号='DY-001'").Rows.Count)
        Dim 页 As String = File.ReadAllText(Path.Combine(默认模板地址, "当前打印模板.html"))
        Assert.Contains("打印公司 送货单", 页)
        Assert.Contains("单号：DY-001", 页)
        Assert.Contains("客户：打印客户　", 页)
        Assert.Contains("手机：13800000000</p>", 页)
        Assert.Matches("<td>钢笔</td>.*<td>3</td><td>12(\.00)?</td><td>36\.00</td>", 页)
        Assert.Matches("<td>直尺</td>.*<td>2</td><td>4(\.00)?</td><td>8\.00</td>", 页)
        Assert.Contains("数量合计：五　", 页)
        Assert.Contains("金额合计：肆拾肆元整", 页)
        Assert.Contains("运费：5　优惠：2　优惠后总额：47.00", 页)
        Assert.Contains("制表人：系统管理员", 页)
        Assert.DoesNotContain("【", 页)
        Dim 日志 As String = Path.Combine(AppPath, "错误日志.txt")
        Dim 先前 As Integer = If(File.Exists(日志), File.ReadAllLines(日志).Length, 0)
        Dim 修改 As 打印单据 = 打印单据Tests.打开单据(CInt(查询表("select id from 订单 where 编号='DY-001'").Rows(0)(0)))
        界面.运行(Sub()
                    界面.引发(修改.Button1确定打印, "OnClick", EventArgs.Empty)
                    界面.等待(Function() Not 修改.Timer1确定打印.Enabled)
                End Sub)
        Assert.Matches("<td>直尺</td>.*<td>8\.00</td>", File.ReadAllText(Path.Combine(默认模板地址, "当前打印模板.html")))
        Assert.DoesNotContain("ArgumentOutOfRange", String.Join(vbLf, File.ReadAllLines(日志).Skip(先前)))
    End Sub

    <Fact>
    Public Sub 没有模板时选模板_选中的记进配置_重选模板()
        File.WriteAllText(Path.Combine(默认模板地址, "另一个.html"), EncryptText("<html>【单号】<!--获取表二的内容开始-->0.00<!--获取表二的内容结束-->【获取统计1开始】0.00【获取统计1结束】</html>", GetKey("YOUR_TEMPLATE_KEY")))
        Dim 窗口 As 打印单据 = 填好的单据("", "DY-002")
        界面.运行(Sub()
                    打印单据Tests.选中("另一个.html")
                    界面.引发(窗口.Button1确定打印, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal({"选择模板"}, 界面.对话框)
        Assert.Equal("另一个.html", 窗口.TextBox1打印模板.Text)
        Assert.Equal("<html>DY-002<!--获取表二的内容开始-->0.00<!--获取表二的内容结束-->0.00</html>", File.ReadAllText(Path.Combine(默认模板地址, "当前打印模板.html")))
        Assert.Equal("另一个.html", 打印单据Tests.打开单据().TextBox1打印模板.Text)
        界面.运行(Sub()
                    打印单据Tests.选中("默认发货单.html")
                    界面.引发(窗口.Button1重选模板, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal("默认发货单.html", 窗口.TextBox1打印模板.Text)
        Assert.Equal("默认发货单.html", ReadIniValue("打印", "打印模板", "", IniPath))
    End Sub

    <Fact>
    Public Sub GridReport模板_显示单据与公司资料_打印写出报表_设计器读写报表文件()
        SQL执行("update companydata set 公司全称='报表公司', 电话='021-1', 傅真='021-2', 网站='bb.cn', mobile='139', 银行帐户='62', 公司商标='标志.png'")
        File.WriteAllText(Path.Combine(默认模板地址, "送货.doc"), "文本 单号>" & vbCrLf & "文本 客户名称>" & vbCrLf & "文本 公司名称>" & vbCrLf & "文本 公司电话" & vbCrLf & "参数 订单ID" & vbCrLf &
                          "文本 公司传真>" & vbCrLf & "文本 公司网址>" & vbCrLf & "文本 公司联系手机>" & vbCrLf & "文本 公司建行账号>" & vbCrLf & "图片 公司图片>")
        Dim 窗口 As 打印单据 = 填好的单据("送货.doc", "DY-003")
        Dim 预览 As String = "", 输出 As String() = {}
        界面.运行(Sub()
                    界面.对话框处理 = Function(f)
                                     预览 = 界面.找控件(Of TextBox)(f).Text
                                     Dim 已有 As String() = If(Directory.Exists(打印输出), Directory.GetFiles(打印输出, "送货_*.txt"), {})
                                     界面.引发(f.Controls.Find("Button1打印单据", True)(0), "OnClick", EventArgs.Empty)
                                     输出 = Directory.GetFiles(打印输出, "送货_*.txt").Except(已有).ToArray()
                                     f.Close()
                                     Return True
                                 End Function
                    界面.引发(窗口.Button1确定打印, "OnClick", EventArgs.Empty)
                End Sub)
        Dim id As Integer = CInt(查询表("select id from 订单 where 编号='DY-003'").Rows(0)(0))
        Assert.Equal({"Form2_打印单据"}, 界面.对话框)
        Assert.Contains("单号>=DY-003", 预览)
        Assert.Contains("客户名称>=打印客户", 预览)
        Assert.Contains("公司名称>=报表公司", 预览)
        Assert.Contains("公司电话=021-1", 预览)
        Assert.Contains("订单ID=" & id, 预览)
        Assert.Contains("公司传真>=021-2" & vbCrLf & "公司网址>=bb.cn" & vbCrLf & "公司联系手机>=139" & vbCrLf & "公司建行账号>=62", 预览)
        Assert.Contains("公司图片>=" & AppPath & "\Temp\标志.png", 预览)
        Assert.Equal(AppPath & "\Temp\标志.png", 窗口.PictureBox1商标.ImageLocation)
        Assert.Single(输出)
        Assert.Equal(预览, File.ReadAllText(输出(0)))
        Dim 设计 As Form2_设计模板 = Nothing
        界面.运行(Sub()
                    设计 = New Form2_设计模板 With {.模板地址 = Path.Combine(默认模板地址, "送货.doc")}
                    设计.Show()
                    Dim 定义 As TextBox = 界面.找控件(Of TextBox)(设计)
                    定义.Text &= vbCrLf & "文本 备注>"
                    界面.引发(设计.Controls.Find("Button1保存模板", True)(0), "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal({"模板已保存"}, 界面.消息)
        Assert.Contains("文本 备注>", File.ReadAllText(Path.Combine(默认模板地址, "送货.doc")))
    End Sub

    <Fact>
    Public Sub Excel模板_打开工作簿_隐藏的标签全被跳过_没有产品表行也打印出一份()
        Dim 工作簿 As String = Path.Combine(AppPath, "Excel", "工作簿.xlsx")
        Directory.CreateDirectory(Path.GetDirectoryName(工作簿))
        Using 簿 As New ClosedXML.Excel.XLWorkbook()
            簿.AddWorksheet("发货单").Cell("A1").Value = "发货单"
            簿.SaveAs(工作簿)
        End Using
        File.WriteAllText(Path.Combine(默认模板地址, "表格.xls"), "单号=B2" & vbCrLf & "客户名称=B3")
        Dim 日志 As String = Path.Combine(AppPath, "错误日志.txt")
        Dim 先前 As Integer = If(File.Exists(日志), File.ReadAllLines(日志).Length, 0)
        Dim 已有 As String() = If(Directory.Exists(打印输出), Directory.GetFiles(打印输出, "工作簿_*.xlsx"), {})
        Dim 窗口 As 打印单据 = 填好的单据("表格.xls", "DY-004")
        界面.运行(Sub()
                    窗口.TextBox2excel模板存放路径.Text = "\Excel\工作簿.xlsx"
                    界面.引发(窗口.Button1确定打印, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal({"保存成功"}, 界面.消息)
        Assert.Equal({"单号=B2", "客户名称=B3"}, 窗口.RichTextBox1xls标签.Lines)
        Assert.Empty(If(File.Exists(日志), File.ReadAllLines(日志).Skip(先前), {}))
        Dim 打印出的 As String = Directory.GetFiles(打印输出, "工作簿_*.xlsx").Except(已有).Single()
        Using 簿 As New ClosedXML.Excel.XLWorkbook(打印出的)
            Assert.Equal("发货单", 簿.Worksheet(1).Cell("A1").GetString())
        End Using
        Assert.Equal("\Excel\工作簿.xlsx", 窗口.TextBox2excel模板存放路径.Text)
    End Sub

    <Fact>
    Public Sub 版面控件设置_存进配置_确定后单据按它显示字段与备注名称_下次打开也照此()
        WriteIniValue("配置", "客户ID", "True", IniPath)
        Dim 窗口 As 打印单据 = 打印单据Tests.打开单据()
        Assert.True(窗口.Panel1客户ID.Visible)
        界面.运行(Sub()
                    界面.对话框处理 = Function(f)
                                     CType(f.Controls.Find("CheckBox1客户ID", True)(0), CheckBox).Checked = False
                                     f.Controls.Find("TextBox1自定义_备注1", True)(0).Text = "车牌号"
                                     界面.引发(f.Controls.Find("Button1确定", True)(0), "OnClick", EventArgs.Empty)
                                     Return True
                                 End Function
                    界面.引发(窗口.Button1版面控件设置, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal({"Form2_版面控件设置"}, 界面.对话框)
        Assert.False(窗口.Panel1客户ID.Visible)
        Assert.Equal("车牌号", 窗口.Label1备注1.Text)
        Dim 再开 As 打印单据 = 打印单据Tests.打开单据()
        Assert.False(再开.Panel1客户ID.Visible)
        Assert.Equal("车牌号", 再开.Label1备注1.Text)
    End Sub

    <Fact>
    Public Sub 自定义标签_按模板存标签文件_重新读取读回文件_添加标签插入一行()
        Dim 文件 As String = Path.Combine(AppPath, "自定义打印模板", "标签测试.html.txt")
        File.Delete(文件)
        Dim 窗口 As 打印单据 = 打印单据Tests.打开单据()
        界面.运行(Sub()
                    窗口.TextBox1打印模板.Text = "标签测试.html"
                    界面.对话框处理 = Function(f)
                                     Dim 文字 As RichTextBox = 界面.找控件(Of RichTextBox)(f)
                                     Assert.Contains("#自定义标签说明#", 文字.Text)
                                     文字.Text = "重量=5kg"
                                     界面.引发(f.Controls.Find("Button1确定保存", True)(0), "OnClick", EventArgs.Empty)
                                     f.Close()
                                     Return True
                                 End Function
                    界面.引发(窗口.Button1邦定自定义标签, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal({"自定义标签"}, 界面.对话框)
        Assert.Equal({"保存成功."}, 界面.消息)
        Assert.Equal("重量=5kg", File.ReadAllText(文件))
        Dim 标签 As 自定义标签 = Nothing
        界面.运行(Sub()
                    标签 = New 自定义标签 With {.当前选择打印模板 = "标签测试.html"}
                    标签.Show()
                    标签.RichTextBox1.Text = "改过"
                    界面.引发(标签.Button1重新读取标签, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal("重量=5kg", 标签.RichTextBox1.Text)
        界面.运行(Sub()
                    标签.RichTextBox1.SelectionStart = 0
                    界面.对话框处理 = Function(f)
                                     Dim 数据 As ComboBox = CType(f.Controls.Find("ComboBox1邦定数据", True)(0), ComboBox)
                                     数据.Text = "重量"
                                     f.Controls.Find("TextBox1标签名称", True)(0).Text = "重量"
                                     界面.引发(f.Controls.Find("Button1确定保存", True)(0), "OnClick", EventArgs.Empty)
                                     Return True
                                 End Function
                    界面.引发(标签.Button1添加标签, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal({"添加标签"}, 界面.对话框)
        Assert.Equal("重量=重量", 标签.RichTextBox1.Lines(0))
    End Sub

End Class
