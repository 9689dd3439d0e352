''' <summary>
''' A modal dialog that lets the user define one label: a display name, the data field it binds to,
''' and a font and colour. The field list is filled on load, and choosing a field suggests a name
''' that does not clash with the entries already in ListBox1现有标签. The font button keeps the chosen
''' font and colour on itself, so no separate state is needed. On save, the inputs are checked and
''' copied into the public fields, and the result is set to OK for the caller to read.
''' </summary>
Public Class 添加标签
    Sub New()
        '调用InitializeComponent(),此函数是必须的供用户调用 
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' These public fields are the dialog's output and are only filled by a successful save, so the
    ''' caller should read them after an OK result.
    ''' </summary>
    Public 标签名称 As String = ""
    Public 标签邦定数据 As String = ""
    ''' <summary>
    ''' Stays Nothing and the colour stays Color.Empty if the dialog closes without a save.
    ''' </summary>
    Public 标签font As Font = Nothing
    Public 标签颜色 As Color
    Public 标签坐标X As String = ""
    Public 标签坐标Y As String = ""

    ''' <summary>
    ''' The button is both the picker and the preview: the dialog opens with the button's current
    ''' font and colour, and a confirmed choice is written back to the button, where the save
    ''' handler reads it.
    ''' </summary>
    Private Sub Button1字体颜色_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1字体颜色.Click
        Try
            Dim Font As New FontDialog
            Font.Color = Me.Button1字体颜色.ForeColor
            Font.Font = Me.Button1字体颜色.Font
            Font.AllowScriptChange = True
            Font.ShowColor = True
            ' Anything other than Cancel counts as accepted, so a cancelled dialog leaves the
            ' previous font and colour untouched.
            If Font.ShowDialog() <> Windows.Forms.DialogResult.Cancel Then
                Me.Button1字体颜色.Font = Font.Font
                Me.Button1字体颜色.ForeColor = Font.Color
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString & vbCrLf & ex.StackTrace.ToString)
        End Try
    End Sub
    Private Sub 添加标签_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.ComboBox1邦定数据.Items.Add("数量")
            Me.ComboBox1邦定数据.Items.Add("品名")
            Me.ComboBox1邦定数据.Items.Add("单位")
            Me.ComboBox1邦定数据.Items.Add("发货单号")
            Me.ComboBox1邦定数据.Items.Add("客户名称")
            Me.ComboBox1邦定数据.Items.Add("备注1")
            Me.ComboBox1邦定数据.Items.Add("备注2")
            Me.ComboBox1邦定数据.Items.Add("备注3")
            Me.ComboBox1邦定数据.Items.Add("规格")
            Me.ComboBox1邦定数据.Items.Add("声明")
            Me.ComboBox1邦定数据.Items.Add("邮编")
            Me.ComboBox1邦定数据.Items.Add("地址")
            Me.ComboBox1邦定数据.Items.Add("电话")
            Me.ComboBox1邦定数据.Items.Add("收件人")
            Me.ComboBox1邦定数据.Items.Add("项目")
            Me.ComboBox1邦定数据.Items.Add("服务品名")
            Me.ComboBox1邦定数据.Items.Add("二维码")
            Me.ComboBox1邦定数据.Items.Add("条码")
            Me.ComboBox1邦定数据.Items.Add("运费")
            Me.ComboBox1邦定数据.Items.Add("价格")
            Me.ComboBox1邦定数据.Items.Add("序号")
            Me.ComboBox1邦定数据.Items.Add("总箱数")
            Me.ComboBox1邦定数据.Items.Add("箱号")
            Me.ComboBox1邦定数据.Items.Add("PO档")
            Me.ComboBox1邦定数据.Items.Add("保留字段1")
            Me.ComboBox1邦定数据.Items.Add("保留字段2")
            Me.ComboBox1邦定数据.Items.Add("保留字段3")
            Me.ComboBox1邦定数据.Items.Add("保留字段4")
            Me.ComboBox1邦定数据.Items.Add("自定义字段1")
            Me.ComboBox1邦定数据.Items.Add("自定义字段2")
            Me.ComboBox1邦定数据.Items.Add("自定义字段3")
            Me.ComboBox1邦定数据.Items.Add("自定义字段4")
            Me.ComboBox1邦定数据.Items.Add("自定义字段5")
            Me.ComboBox1邦定数据.Items.Add("自定义字段6")
            Me.ComboBox1邦定数据.Items.Add("自定义字段7")
            Me.ComboBox1邦定数据.Items.Add("自定义字段8")
            Me.ComboBox1邦定数据.Items.Add("自定义字段9")
            Me.ComboBox1邦定数据.Items.Add("自定义字段10")
            Me.ComboBox1邦定数据.Items.Add("自定义字段11")
            Me.ComboBox1邦定数据.Items.Add("自定义字段12")
            Me.ComboBox1邦定数据.Items.Add("自定义字段13")
            Me.ComboBox1邦定数据.Items.Add("自定义字段14")
            Me.ComboBox1邦定数据.Items.Add("自定义字段15")
            Me.ComboBox1邦定数据.Items.Add("自定义字段16")
            Me.ComboBox1邦定数据.Items.Add("自定义字段17")
            Me.ComboBox1邦定数据.Items.Add("自定义字段18")
            Me.ComboBox1邦定数据.Items.Add("自定义字段19")
            Me.ComboBox1邦定数据.Items.Add("自定义字段20")
            Me.ComboBox1邦定数据.Items.Add("自定义字段21")
            Me.ComboBox1邦定数据.Items.Add("自定义字段22")
            Me.ComboBox1邦定数据.Items.Add("自定义字段23")
            Me.ComboBox1邦定数据.Items.Add("自定义字段24")
            Me.ComboBox1邦定数据.Items.Add("自定义字段25")
            Me.ComboBox1邦定数据.Items.Add("自定义字段26")
            Me.ComboBox1邦定数据.Items.Add("自定义字段27")
            Me.ComboBox1邦定数据.Items.Add("自定义字段28")
            Me.ComboBox1邦定数据.Items.Add("自定义字段29")
            Me.ComboBox1邦定数据.Items.Add("自定义字段30")
            Me.ComboBox1邦定数据.Items.Add("自定义字段31")
            Me.ComboBox1邦定数据.Items.Add("自定义字段32")
            Me.ComboBox1邦定数据.Items.Add("自定义字段33")
            Me.ComboBox1邦定数据.Items.Add("自定义字段34")
            Me.ComboBox1邦定数据.Items.Add("自定义字段35")
            Me.ComboBox1邦定数据.Items.Add("自定义字段36")
            ' The flag is set only after every field name has been added, so the selection handler
            ' does nothing while the list is being filled or if filling failed.
            Me.加载完成 = True
        Catch ex As Exception
            MsgBox(ex.Message.ToString & vbCrLf & ex.StackTrace.ToString)
        End Try
    End Sub
    Private 加载完成 As Boolean = False
    ''' <summary>
    ''' The chosen field name becomes the suggested label name and is made unique against the
    ''' existing labels by appending counters.
    ''' </summary>
    Private Sub ComboBox1邦定数据_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1邦定数据.SelectedIndexChanged
        Try
            If 加载完成 Then
                Dim name1 As String
                name1 = Me.ComboBox1邦定数据.Text
                Dim i As Integer = 1

                ' The counter is appended to the already extended name, not swapped in. For
                ' example, if "品名" and "品名1" both exist, the name becomes "品名1", then "品名12", and
                ' stops there if that is free.
                While Me.ListBox1现有标签.Items.Contains(name1)
                    name1 &= i
                    i = i + 1
                End While

                Me.TextBox1标签名称.Text = name1
            End If
        Catch ex As Exception
            MsgBox(ex.Message.ToString & vbCrLf & ex.StackTrace.ToString)
        End Try
    End Sub
    Private Sub Button1确定保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1确定保存.Click
        Try
            ' The name is checked before the binding, so focus goes to the first empty input. A
            ' name made only of spaces counts as empty.
            If Me.TextBox1标签名称.Text.Trim = "" Then
                MsgBox("请输入邦定数据!")
                Me.TextBox1标签名称.Focus()
                Exit Sub
            End If
            If Me.ComboBox1邦定数据.Text.Trim = "" Then
                MsgBox("请选择邦定数据!")
                Me.ComboBox1邦定数据.Focus()
                Exit Sub
            End If
            标签名称 = Me.TextBox1标签名称.Text.Trim
            标签邦定数据 = Me.ComboBox1邦定数据.Text
            标签font = Me.Button1字体颜色.Font
            标签颜色 = Me.Button1字体颜色.ForeColor
            ' Setting DialogResult closes a dialog shown with ShowDialog and returns OK to the
            ' caller. Validation failures exit earlier, so the result stays unset and the dialog
            ' stays open.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            MsgBox(ex.Message.ToString & vbCrLf & ex.StackTrace.ToString)
        End Try
    End Sub
End Class
