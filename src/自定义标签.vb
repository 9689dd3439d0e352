Public Class 自定义标签
    Public 当前选择打印模板 As String = ""
    Public 自定义标签地址 As String = ""
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            '直接关闭窗体
            Me.Close()
        Catch ex As Exception
            WriteErrorLog(ex)
        End Try
    End Sub


    Private Sub Button1重新读取标签_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1重新读取标签.Click
        Try
            ' The saved label file is read again; without one, the syntax help is shown.
            If System.IO.File.Exists(Application.StartupPath & "\自定义打印模板\" & 当前选择打印模板 & ".txt") Then
                RichTextBox1.Text = My.Computer.FileSystem.ReadAllText(Application.StartupPath & "\自定义打印模板\" & 当前选择打印模板 & ".txt")
                Exit Sub
            End If
            RichTextBox1.AppendText("#自定义标签说明#" & vbCrLf)
            RichTextBox1.AppendText("格式: {:if:逻辑|分支1|真值1|...}[~真值N]{:}" & vbCrLf)
            RichTextBox1.AppendText("1、{:if:val1|val2|left}Yes{:}" & vbCrLf)
            RichTextBox1.AppendText("    如果val1等于val2则显示left对齐,临时定义样式不影响用户设置，并输出Yes用户设置的代码与变量将覆盖原有并恢复用设置的值" & vbCrLf)
            RichTextBox1.AppendText("2、{:if:val1|val2|left|center|right}Yes{:}" & vbCrLf)
            RichTextBox1.AppendText("    如果val1等于val2则显示left|center|right对齐" & vbCrLf)
            RichTextBox1.AppendText("3、{:if:val1|val2|left|center|right~Yes~~No~{:}" & vbCrLf)
            RichTextBox1.AppendText("    如果val1等于val2则显示left|center|right对齐并输出Yes否则显式right对齐并输出No" & vbCrLf)
            RichTextBox1.AppendText("4、{:if:[CurrentDate]|yyyy年MM月dd日|left|center|right~Yes~~No~{:}" & vbCrLf)
            RichTextBox1.AppendText("    如果当前时间等于2017年11月4日则显示left|center|right对齐并输出Yes否则显式right对齐并输出No" & vbCrLf)
            RichTextBox1.AppendText("5、{:if:[CurrentDate]=yyyy年MM月dd日|left|center|right~Yes~~No~{:}" & vbCrLf)
            RichTextBox1.AppendText("    如果当前时间等于2017年11月04日则显示left|center|right对齐并输出Yes否则显式right对齐并输出No" & vbCrLf)
            RichTextBox1.AppendText("6、{:if:[RiQi]=yyyy年MM月dd日|left|center|right~Yes~~No~{:}" & vbCrLf)
            RichTextBox1.AppendText("    如果发货日期等于2017年11月04日则显示left|center|right对齐并输出Yes否则显式right对齐并输出No" & vbCrLf)
            RichTextBox1.AppendText("7、{:if:[QiQian_1]contain\(Y\)|left|center|right}Yes{:}" & vbCrLf)
            RichTextBox1.AppendText("    如果签收表头(QiQian)日期为2017年11月04日则显示left|center|right对齐并输出Yes " & vbCrLf)
            RichTextBox1.AppendText("8、{:if:[QiQian_1]<(='Y')|left|center|right}Yes{:}" & vbCrLf)
            RichTextBox1.AppendText("    如果签收表头(QiQian)日期(也可以没有表头因为只要从1开始,_号左边的东西可以随便写XXX也行只要左边不等于0)的第一个不是Y则显示left|center|right对齐并输出Yes " & vbCrLf)
            RichTextBox1.AppendText("9、{:if:[QiQian_1]<(>='Y')|left|center|right}Yes{:}" & vbCrLf)
            RichTextBox1.AppendText("    如果签收表头(QiQian)日期(也可以没有表头因为只要从1开始,_号左边的东西可以随便写XXX也行只要左边不等于0)的第一个是Y则显示left|center|right对齐并输出Yes " & vbCrLf)
            RichTextBox1.AppendText("10、{:if:[QiQian_0]|<(>='Y')|left|center|right}Yes{:}" & vbCrLf)
            RichTextBox1.AppendText("    如果签收表头(QiQian)日期(也可以没有表头因为只要从1开始,_号左边的东西可以随便写XXX也行只要左边不等于0)的第一个是Y则显示left|center|right对齐并输出Yes " & vbCrLf)
            RichTextBox1.AppendText("11、{:if:[QiQian_0]<(>='Y')|left|center|right}Yes{:}" & vbCrLf)
            RichTextBox1.AppendText("    如果签收表头(QiQian)日期(也可以没有表头因为只要从1开始,_号左边的东西可以随便写XXX也行只要左边不等于0)的第一个是Y则显示left|center|right对齐并输出Yes " & vbCrLf)
            RichTextBox1.AppendText("12、{:if:[FaHuoRiQi]|<(>='Y')|left|center|right}Yes{:}" & vbCrLf)
            RichTextBox1.AppendText("    如果签收表头(QiQian)日期(也可以没有表头因为只要从1开始,_号左边的东西可以随便写XXX也行只要左边不等于0)的第一个是Y则显示left|center|right对齐并输出Yes " & vbCrLf)
            RichTextBox1.AppendText("13、[\HeTong]、[\FaHuoRiQi]、[\JiesuanRiQi]、[\DaoHuoRiQi]、[\QiQian_1]、[\SongHuoDanBH]等为显示日期文本(Text)不是数值(需注意MsgBox请直接用文本)" & vbCrLf)
            RichTextBox1.AppendText("14、如果要在标签上显示花括号则在[]中写{等于[{]写}等于[}] 例子:初始标签{a}aa 输出标签{a}aa" & vbCrLf)
            RichTextBox1.AppendText("14、如果需要单行发货单显示3行可以使用切换：" & vbCrLf)
            RichTextBox1.AppendText("{:sql=单行切换|如果发货明细的长度小于10行则显示」 但可行方法"");" & vbCrLf)
            RichTextBox1.AppendText("{:if:[_CommandInt_]>=10|<|left}{:sql=单行切换|如果发货明细的长度大于等于10行则显示「但可行方法"")" & vbCrLf)
            RichTextBox1.AppendText("{:sql=单行打印|如果发货明细的长度小于10行则显示」但可行方法"");" & vbCrLf)
            RichTextBox1.AppendText("{:if:[_CommandInt_]>=10|<|left}{:sql=单行打印|如果发货明细的长度大于等于12行则显示「但可行方法"")" & vbCrLf)
            RichTextBox1.AppendText("{:sql=单行打印|如果发货明细的长度小于12行则显示」但可行方法+取消同时打1份2行切换"");" & vbCrLf)
            RichTextBox1.AppendText("{:if:[_CommandInt_]>=12|<|left}{:sql=单行打印|如果发货明细的长度大于等于12行则显示「但可行方法+取消同时打1份2行切换"")" & vbCrLf)
            RichTextBox1.AppendText("{:sql=单行打印|如果发货明细的长度小于12行则显示」但可行方法+任务栏不取消只关闭相关窗口"");" & vbCrLf)
            RichTextBox1.AppendText("{:if:[_CommandInt_]>=12|<|left}{:sql=单行打印|如果发货明细的长度大于等于12行则显示「但可行方法+任务栏不取消只关闭相关窗口"")" & vbCrLf)
            RichTextBox1.AppendText("{:sql=单行打印|如果发货明细的长度小于12行则显示」但可行方法+强制关闭标签控制器和淘宝单号合并器时间延长一倍"");" & vbCrLf)
            RichTextBox1.AppendText("{:if:[_CommandInt_]>=12|<|left}{:sql=单行打印|如果发货明细的长度大于等于12行则显示「但可行方法+强制关闭标签控制器和淘宝单号合并器时间延长一倍"")" & vbCrLf)
            RichTextBox1.AppendText("{:sql=单行打印|如果发货明细的长度小于12行则显示」但可行方法+打印20行(制作难度大)"");" & vbCrLf)
            RichTextBox1.AppendText("{:if:[_CommandInt_]>=12|<|left}{:sql=单行打印|如果发货明细的长度大于等于12行则显示「但可行方法+打印20行"")" & vbCrLf)
            RichTextBox1.AppendText("{:sql=单行打印|如果发货明细的长度小于15行则显示」但可行方法+单行等于显示4行但色漆和稀料可以1包多行以0.25算算)"");" & vbCrLf)
            RichTextBox1.AppendText("{:if:[_CommandInt_]>=15|<|left}{:sql=单行打印|如果发货明细的长度大于等于12行则显示「但可行方法+单行等于显示4行但色漆和稀料可以1包多行以0.25算算"")" & vbCrLf)
            RichTextBox1.AppendText("{:sql=单行横放|如果发货明细的长度小于15行则显示」但可行方法+单行等于显示8行但色漆和稀料可以1包多行以0.5算算)"");" & vbCrLf)
            RichTextBox1.AppendText("{:if:[_CommandInt_]>=15|<|left}{:sql=单行横放|如果发货明细的长度大于等于12行则显示「但可行方法+单行等于显示8行但色漆和稀料可以1包多行以0.5算算"")" & vbCrLf)
            RichTextBox1.AppendText("1-1、样式中需设置关闭边框线 27、39边，注意内边距上下可以自己调整，调整必须使得边框内部行数,一般保留1-2行以右为准,以上调整为最重要一步*********************" & vbCrLf)
            RichTextBox1.AppendText("2-1、单行2行可不用更改任何设置，切换过程同时关闭2/3行设置并同时打印,该切换 不影响样式设置" & vbCrLf)
            RichTextBox1.AppendText("以超过12行== 需要更改内边距，发货单设置3行，标签控制器3行，标签列表第9行发货单打印图标第一第二没有划线  " & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义 " & "" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义 " & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义 " & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义""" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
            RichTextBox1.AppendText("(改进版)：输入长度自定义" & vbCrLf)
        Catch ex As Exception
            WriteErrorLog(ex)
        End Try
    End Sub

    Private Sub Button1确定保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1确定保存.Click
        Try
            If System.IO.File.Exists(Application.StartupPath & "\自定义打印模板\" & 当前选择打印模板 & ".txt") Then
                If MsgBox("该模板文件已存在，确定覆盖该模板保存?", MsgBoxStyle.YesNo, "自定义打印模板") <> MsgBoxResult.Yes Then Exit Sub
            End If
            System.IO.Directory.CreateDirectory(Application.StartupPath & "\自定义打印模板")
            My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\自定义打印模板\" & 当前选择打印模板 & ".txt", RichTextBox1.Text.Trim, False)
            提示信息("保存成功.")

        Catch ex As Exception
            WriteErrorLog(ex)
        End Try
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try
            RichTextBox1.SelectedText = "<左边样式>"
        Catch ex As Exception
            WriteErrorLog(ex)
        End Try
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try
            RichTextBox1.SelectedText = "<左边样式>"
        Catch ex As Exception
            WriteErrorLog(ex)
        End Try
    End Sub


    Private Sub 自定义标签_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            If System.IO.File.Exists(Application.StartupPath & "\自定义打印模板\" & 当前选择打印模板 & ".txt") Then
                RichTextBox1.Text = My.Computer.FileSystem.ReadAllText(Application.StartupPath & "\自定义打印模板\" & 当前选择打印模板 & ".txt")
            Else
                Button1重新读取标签_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            WriteErrorLog(ex)
        End Try

    End Sub

    ''' <summary>用 添加标签 定义一个标签（名称与邦定的数据），在光标处插入 "名称=数据" 一行；已有的名称不会再用。</summary>
    Private Sub Button1添加标签_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1添加标签.Click
        Try
            Dim 添加 As New 添加标签
            添加.ListBox1现有标签.Items.AddRange(RichTextBox1.Lines.Where(Function(行) 行.Contains("=")).Select(Function(行) 行.Split("="c)(0).Trim).ToArray())
            If 添加.ShowDialog() <> DialogResult.OK Then Exit Sub
            RichTextBox1.SelectedText = 添加.标签名称 & "=" & 添加.标签邦定数据 & vbCrLf
        Catch ex As Exception
            WriteErrorLog(ex)
        End Try
    End Sub
End Class
