Partial Public Class Form2_批量导入客户
    Inherits System.Windows.Forms.Form

    Dim 软件安装路径 As String
    Dim 程序已经停止 As Boolean

    Public Sub EcxelToDataGridView(ByVal filePath As String, ByVal dgv As DataGridView)
        Try
            Dim 标题 As String = "HDR=YES"
            If Me.CheckBox1第一行为标题.Checked = False Then 标题 = "HDR=NO"
            'HDR=Yes代表需要表头;HDR=No代表不需要表头
            Dim strCon As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + filePath + ";Extended Properties=""Excel 8.0;" & 标题 & """"
            ' The .xlsx format needs the ACE provider because Jet 4.0 cannot open it.
            If filePath.Contains(".xlsx") = True Then strCon = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + filePath + ";Extended Properties=""Excel 8.0;" & 标题 & """"
            If filePath.ToLower.Contains(".dbf") = True Then strCon = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + System.IO.Path.GetDirectoryName(filePath) + ";Extended Properties=DBase III;" & 标题 & ""
            System.Threading.Thread.Sleep(1000)
            Dim 表名 As String = ComboBox1表名.Text.Trim
            Dim ds As New DataSet
            ' Excel sheets are addressed with a trailing "$", so a sheet name of Sheet1 becomes
            ' [Sheet1$].
            Dim strSql = "select * from [" & 表名 & "$]"
            If filePath.ToLower.Contains(".dbf") = True Then strSql = "select * from " & System.IO.Path.GetFileName(filePath)
            Dim odp As New System.Data.OleDb.OleDbDataAdapter(strSql, strCon)
            odp.Fill(ds)
            System.Threading.Thread.Sleep(100)
            ' The grid must be bound before the loop below, because the drop-downs are filled from
            ' the grid's column names, not from the DataSet.
            Invoke(New 邦定数据委托(AddressOf 邦定数据), New Object() {ds.Tables(0)})
            Dim 空 As String = ""
            ComboBox客户名称.Items.Clear()
            ComboBox拼音编码.Items.Clear()
            ComboBox联系人.Items.Clear()
            ComboBox手机.Items.Clear()
            ComboBox传真.Items.Clear()
            ComboBox电话.Items.Clear()
            ComboBoxQQ.Items.Clear()
            ComboBoxEmail.Items.Clear()
            ComboBox网站.Items.Clear()
            ComboBox备注.Items.Clear()
            ComboBox地址.Items.Clear()
            ComboBox法人代表.Items.Clear()

            ComboBox银行帐号.Items.Clear()
            ComboBox开户银行.Items.Clear()
            ComboBox开户名称.Items.Clear()
            ComboBox注册资金.Items.Clear()

            ComboBox自定义1.Items.Clear()
            ComboBox自定义2.Items.Clear()
            ComboBox自定义3.Items.Clear()
            ComboBox自定义4.Items.Clear()
            ComboBox自定义5.Items.Clear()
            ComboBox自定义6.Items.Clear()

            ' The blank first item means "no column mapped". The SelectedIndex = 0 lines below
            ' depend on it: without it, an empty list would throw.
            ComboBox客户名称.Items.Add(空)
            ComboBox拼音编码.Items.Add(空)
            ComboBox联系人.Items.Add(空)
            ComboBox手机.Items.Add(空)
            ComboBox传真.Items.Add(空)
            ComboBox电话.Items.Add(空)
            ComboBoxQQ.Items.Add(空)
            ComboBoxEmail.Items.Add(空)
            ComboBox网站.Items.Add(空)
            ComboBox备注.Items.Add(空)
            ComboBox地址.Items.Add(空)
            ComboBox法人代表.Items.Add(空)

            ComboBox银行帐号.Items.Add(空)
            ComboBox开户银行.Items.Add(空)
            ComboBox开户名称.Items.Add(空)
            ComboBox注册资金.Items.Add(空)

            ComboBox自定义1.Items.Add(空)
            ComboBox自定义2.Items.Add(空)
            ComboBox自定义3.Items.Add(空)
            ComboBox自定义4.Items.Add(空)
            ComboBox自定义5.Items.Add(空)
            ComboBox自定义6.Items.Add(空)

            Try
                For i = 0 To DataGridView2批量导入.Columns.Count - 1
                    Dim ss As String = DataGridView2批量导入.Columns(i).Name.ToString.Trim() '取表头的标题
                    ' Columns with blank names are not offered as choices.
                    If ss.Trim <> "" Then
                        ComboBox客户名称.Items.Add(ss)
                        ComboBox拼音编码.Items.Add(ss)
                        ComboBox联系人.Items.Add(ss)
                        ComboBox手机.Items.Add(ss)
                        ComboBox传真.Items.Add(ss)
                        ComboBox电话.Items.Add(ss)
                        ComboBoxQQ.Items.Add(ss)
                        ComboBoxEmail.Items.Add(ss)
                        ComboBox网站.Items.Add(ss)
                        ComboBox备注.Items.Add(ss)
                        ComboBox地址.Items.Add(ss)
                        ComboBox法人代表.Items.Add(ss)

                        ComboBox银行帐号.Items.Add(ss)
                        ComboBox开户银行.Items.Add(ss)
                        ComboBox开户名称.Items.Add(ss)
                        ComboBox注册资金.Items.Add(ss)

                        ComboBox自定义1.Items.Add(ss)
                        ComboBox自定义2.Items.Add(ss)
                        ComboBox自定义3.Items.Add(ss)
                        ComboBox自定义4.Items.Add(ss)
                        ComboBox自定义5.Items.Add(ss)
                        ComboBox自定义6.Items.Add(ss)
                    End If
                Next
            Catch ex As Exception
                MSGA(ex)
            End Try

            ' Every reload resets all field mappings to the blank entry.
            Me.ComboBox客户名称.SelectedIndex = 0
            Me.ComboBox拼音编码.SelectedIndex = 0
            Me.ComboBox联系人.SelectedIndex = 0
            Me.ComboBox手机.SelectedIndex = 0
            Me.ComboBox传真.SelectedIndex = 0
            Me.ComboBox电话.SelectedIndex = 0
            Me.ComboBoxQQ.SelectedIndex = 0
            Me.ComboBoxEmail.SelectedIndex = 0
            Me.ComboBox网站.SelectedIndex = 0
            Me.ComboBox备注.SelectedIndex = 0
            Me.ComboBox地址.SelectedIndex = 0
            Me.ComboBox法人代表.SelectedIndex = 0


            Me.ComboBox银行帐号.SelectedIndex = 0
            Me.ComboBox开户银行.SelectedIndex = 0
            Me.ComboBox开户名称.SelectedIndex = 0
            Me.ComboBox注册资金.SelectedIndex = 0


            Me.ComboBox自定义1.SelectedIndex = 0
            Me.ComboBox自定义2.SelectedIndex = 0
            Me.ComboBox自定义3.SelectedIndex = 0
            Me.ComboBox自定义4.SelectedIndex = 0
            Me.ComboBox自定义5.SelectedIndex = 0
            Me.ComboBox自定义6.SelectedIndex = 0
            ComboBox1表名.Enabled = True
        Catch ex As Exception
            MSGA(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Appends each non-blank "|" separated part without clearing the list first. "a||b" adds "a"
    ''' and "b". Parts are added untrimmed, and any error is ignored.
    ''' </summary>
    Public Sub 读取数据库字段(ByVal str As String, ByVal ComboBoxss As ComboBox)
        Try
            If str.Trim <> "" Then
                Dim A() As String = str.Split("|"c)
                For i = 0 To A.Length - 1
                    If A(i).ToString.Trim <> "" Then ComboBoxss.Items.Add(A(i))
                Next
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CheckBox1第一行为标题_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1第一行为标题.Click
        Try
            写ini文件("批量导入客户", "发货单打印软件", CStr(Me.CheckBox1第一行为标题.Checked), Me.软件安装路径)
            ' A reload is needed because HDR changes whether the first row becomes the column
            ' names or a data row.
            Button1重新读取_Click(Button1重新读取, Nothing)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button1确定开始批量导入_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1确定开始批量导入.Click
        Try
            ' The button caption doubles as the start/cancel state, so changing either caption
            ' text breaks this toggle.
            If Me.Button1确定开始批量导入.Text.Trim = "确定开始批量导入" Then
                ' Names are trimmed so they match the drop-down items, which were added trimmed.
                For i = 0 To DataGridView2批量导入.Columns.Count - 1
                    DataGridView2批量导入.Columns(i).HeaderText = DataGridView2批量导入.Columns(i).HeaderText.Trim()
                    DataGridView2批量导入.Columns(i).Name = DataGridView2批量导入.Columns(i).Name.Trim()
                Next
                Me.PictureBox1雷达效果.Visible = True
                ' With an empty grid this is -1, which ProgressBar rejects. The Catch then reports
                ' it, and no thread is started.
                Me.ProgressBar1.Maximum = Me.DataGridView2批量导入.RowCount - 1
                Dim t As New System.Threading.Thread(AddressOf 开始导出数据)
                ' A background thread does not keep the process alive after the form closes.
                t.IsBackground = True
                t.Start()
                Me.Button1确定开始批量导入.Text = "放弃批量导入客户"
                程序已经停止 = False
            Else
                ' Cancelling only restores the caption and sets the stop flag. No thread is
                ' aborted here.
                Me.Button1确定开始批量导入.Text = "确定开始批量导入"
                程序已经停止 = True
            End If
        Catch ex As Exception
            MSGA(ex)
        End Try
    End Sub

End Class
