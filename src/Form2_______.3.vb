Imports System.Data.OleDb
Imports System.IO

Partial Public Class Form2_批量导入产品
    Inherits System.Windows.Forms.Form

    Dim str导入的文件100 As String
    Dim 是否停止批量导入 As Boolean

    Public Sub EcxelToDataGridView(ByVal filePath As String, ByVal dgv As DataGridView)
        Try
            Dim 标题 As String
            标题 = "HDR"
            If CheckBox1第一行为标题.Checked = False Then
                标题 = "NO"
            End If
            ' Jet and ACE take a workbook path. HDR decides whether the first row becomes the
            ' column names; with HDR=NO the driver names the columns F1, F2, and so on. IMEX=1
            ' reads mixed-type columns as text.
            Dim strConnection As String = "provider=Microsoft.Ace.OleDb.12.0;data source=" & filePath & ";Persist Security Info=False;Extended Properties='Excel 12.0;HDR=" & 标题 & ";IMEX=1'"
            If filePath.Contains(".xls") Then
                strConnection = "provider=Microsoft.Jet.OleDb.4.0;data source=" & filePath & ";Persist Security Info=False;Extended Properties='Excel 8.0;HDR=" & 标题 & ";IMEX=1'"
            End If
            If filePath.ToLower.Contains(".csv") Then
                ' The text driver takes the folder as its data source, and each file in it is a
                ' table. That is why the CSV query at 65 selects the file name instead of a sheet.
                strConnection = "provider=Microsoft.text.OleDb.4.0;data source=" & System.IO.Path.GetDirectoryName(filePath) & ";Persist Security Info=False;Extended Properties='text;HDR=" & 标题 & ";IMEX=1'"
            End If
            Threading.Thread.Sleep(1000)

            Dim Sheet表名筛选后缀 As String = ComboBox1表名.Text.Trim
            Dim dataset As New DataSet
            ' The sheet name gets "$" appended, and any "]" is removed so it cannot close the
            ' bracket early. For example, "Sheet1" becomes [Sheet1$].
            Dim Strsql As String = "select * from [" & Sheet表名筛选后缀.Replace("]", "") & "$]"
            If filePath.ToLower.Contains(".csv") Then
                Strsql = "select * from [" & Path.GetFileName(filePath).Replace("]", "") & "]"
            End If
            Dim da As New OleDbDataAdapter(Strsql, strConnection)
            da.Fill(dataset)
            Threading.Thread.Sleep(100)
            ' Invoke is synchronous, so the grid is already bound when the column names are read
            ' at 132.
            Me.Invoke(New 邦定数据委托(AddressOf 邦定数据), dataset.Tables(0))

            Dim str空白 As String = ""
            ComboBox产品名称.Items.Clear()


            ComboBox产品名称.Items.Clear()
            ComboBox拼音编码.Items.Clear()
            ComboBox条码.Items.Clear()
            ComboBox重量.Items.Clear()

            ComboBox单位.Items.Clear()
            ComboBox包装方式.Items.Clear()
            ComboBox规格.Items.Clear()
            ComboBox型号.Items.Clear()
            ComboBox产地.Items.Clear()
            ComboBox供应商.Items.Clear()
            ComboBox材质.Items.Clear()
            ComboBox1产品图片地址.Items.Clear()
            ComboBox色泽.Items.Clear()

            ComboBox成本价.Items.Clear()
            ComboBox销售价1.Items.Clear()
            ComboBox销售价2.Items.Clear()

            ComboBox自定义1.Items.Clear()
            ComboBox自定义2.Items.Clear()
            ComboBox自定义3.Items.Clear()
            ComboBox自定义4.Items.Clear()
            ComboBox自定义5.Items.Clear()
            ComboBox自定义6.Items.Clear()


            ' Every mapping box gets an empty first item, so index 0 always exists and means "not
            ' mapped".
            ComboBox产品名称.Items.Add(str空白)

            ComboBox拼音编码.Items.Add(str空白)
            ComboBox条码.Items.Add(str空白)
            ComboBox重量.Items.Add(str空白)

            ComboBox单位.Items.Add(str空白)
            ComboBox包装方式.Items.Add(str空白)
            ComboBox规格.Items.Add(str空白)
            ComboBox型号.Items.Add(str空白)
            ComboBox产地.Items.Add(str空白)
            ComboBox供应商.Items.Add(str空白)
            ComboBox材质.Items.Add(str空白)
            ComboBox1产品图片地址.Items.Add(str空白)
            ComboBox色泽.Items.Add(str空白)

            ComboBox成本价.Items.Add(str空白)
            ComboBox销售价1.Items.Add(str空白)
            ComboBox销售价2.Items.Add(str空白)

            ComboBox自定义1.Items.Add(str空白)
            ComboBox自定义2.Items.Add(str空白)
            ComboBox自定义3.Items.Add(str空白)
            ComboBox自定义4.Items.Add(str空白)
            ComboBox自定义5.Items.Add(str空白)
            ComboBox自定义6.Items.Add(str空白)

            Try

                For i = 0 To DataGridView2批量导入.Columns.Count - 1
                    ' Names are trimmed here, and the import button trims the grid's column names
                    ' the same way so both still match.
                    Dim ss As String = DataGridView2批量导入.Columns(i).Name.ToString.Trim
                    If ss.Trim <> "" Then
                        ComboBox产品名称.Items.Add(ss)

                        ComboBox拼音编码.Items.Add(ss)
                        ComboBox条码.Items.Add(ss)
                        ComboBox重量.Items.Add(ss)

                        ' The prefix is part of the item text. Whatever reads these selections
                        ' must account for it.
                        ComboBox单位.Items.Add("N:" & ss)
                        ComboBox包装方式.Items.Add(ss)
                        ComboBox规格.Items.Add("T:" & ss)
                        ComboBox型号.Items.Add("D:" & ss)
                        ComboBox产地.Items.Add("C:" & ss)
                        ComboBox供应商.Items.Add("L2:" & ss)
                        ComboBox材质.Items.Add(ss)

                        ComboBox1产品图片地址.Items.Add(ss)
                        ComboBox色泽.Items.Add("S:" & ss)

                        ComboBox成本价.Items.Add(ss)
                        ComboBox销售价1.Items.Add(ss)
                        ComboBox销售价2.Items.Add(ss)

                        ComboBox自定义1.Items.Add(ss)
                        ComboBox自定义2.Items.Add(ss)
                        ComboBox自定义3.Items.Add(ss)
                        ComboBox自定义4.Items.Add(ss)
                        ComboBox自定义5.Items.Add(ss)
                        ComboBox自定义6.Items.Add(ss)

                    End If

                Next
            Catch ex As Exception
                写入错误日志(ex)
            End Try
            Dim dt单位 As DataTable = 产品数据库.data.查询数据表("select 单位名称 as 名称 from 单位表")
            ' Stored lookup values come from the first row only. Each list is preceded by its
            ' marker item.
            If dt单位.Rows.Count > 0 Then
                ComboBox单位.Items.Add("-自动选择0-")
                读取数据库字段(dt单位.Rows(0)("名称"), ComboBox单位)

                ComboBox规格.Items.Add("-自动选择1-")
                读取数据库字段(dt单位.Rows(0)("包装规格"), ComboBox规格)

                ComboBox型号.Items.Add("-自动选择1-")
                读取数据库字段(dt单位.Rows(0)("等级标准"), ComboBox型号)

                ComboBox色泽.Items.Add("-自动选择1-")
                读取数据库字段(dt单位.Rows(0)("工艺颜色"), ComboBox色泽)

                ComboBox产地.Items.Add("-自动选择1-")
                读取数据库字段(dt单位.Rows(0)("生产地区"), ComboBox产地)

                ComboBox供应商.Items.Add("-自动选择1-")
                读取数据库字段(dt单位.Rows(0)("厂家品牌"), ComboBox供应商)

            End If

            ' Index 0 is the blank item added above, so each of these boxes starts unmapped after
            ' a reload.
            ComboBox产品名称.SelectedIndex = 0
            ComboBox拼音编码.SelectedIndex = 0
            ComboBox条码.SelectedIndex = 0
            ComboBox重量.SelectedIndex = 0

            ComboBox单位.SelectedIndex = 0
            ComboBox包装方式.SelectedIndex = 0
            ComboBox规格.SelectedIndex = 0
            ComboBox型号.SelectedIndex = 0
            ComboBox产地.SelectedIndex = 0
            ComboBox材质.SelectedIndex = 0

            ComboBox1产品图片地址.SelectedIndex = 0
            ComboBox色泽.SelectedIndex = 0

            ComboBox成本价.SelectedIndex = 0
            ComboBox销售价1.SelectedIndex = 0
            ComboBox销售价2.SelectedIndex = 0


            ComboBox自定义1.SelectedIndex = 0
            ComboBox自定义2.SelectedIndex = 0
            ComboBox自定义3.SelectedIndex = 0
            ComboBox自定义4.SelectedIndex = 0
            ComboBox自定义5.SelectedIndex = 0
            ComboBox自定义6.SelectedIndex = 0


            ComboBox1表名.Enabled = True

        Catch ex As Exception
            写入错误日志(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The value is a '|'-separated list. Blank pieces are skipped, and the others are added
    ''' untrimmed, so "箱|| 个" gives "箱" and " 个". Any exception is ignored, and items added before
    ''' it stay in the box.
    ''' </summary>
    Public Sub 读取数据库字段(ByVal str As String, ByVal ComboBoxss As ComboBox)
        Try

            If str.Trim <> "" Then
                Dim sp() As String = str.Split("|")
                For i = 0 To sp.Length - 1
                    If sp(i).ToString.Trim <> "" Then

                        ComboBoxss.Items.Add(sp(i))
                    End If

                Next

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Saves the choice, then rereads the file so the new header setting takes effect at once.
    ''' </summary>
    Private Sub CheckBox1第一行为标题_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1第一行为标题.Click
        Try
            写入ini文件带备份写的东西(str组, "批量导入产品第一行是否标题", CheckBox1第一行为标题.Checked, str导入的文件100)
            Button1重新读取_Click(Button1重新读取, Nothing)
        Catch ex As Exception

        End Try
    End Sub


    Private Sub Button1确定开始批量导入_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1确定开始批量导入.Click
        Try
            ' The button text doubles as the start/stop state, so both texts must stay as written.
            If Button1确定开始批量导入.Text.Trim = "开始批量导入" Then
                ' Trims grid names to match the trimmed names offered in the mapping boxes.
                For i = 0 To DataGridView2批量导入.Columns.Count - 1
                    DataGridView2批量导入.Columns(i).HeaderText = DataGridView2批量导入.Columns(i).HeaderText.Trim
                    DataGridView2批量导入.Columns(i).Name = DataGridView2批量导入.Columns(i).Name.Trim
                Next
                PictureBox1雷达效果.Visible = True
                ' For example, 101 rows give a maximum of 100. An empty grid gives -1, which
                ' ProgressBar rejects; the exception is logged and no thread starts.
                ProgressBar1.Maximum = DataGridView2批量导入.RowCount - 1
                Dim thread As Threading.Thread = New Threading.Thread(AddressOf 开始导出数据)
                ' As a background thread, it will not keep the process alive once the application
                ' exits.
                thread.IsBackground = True
                thread.Start()
                Button1确定开始批量导入.Text = "停止批量导入"
                是否停止批量导入 = False

            Else
                ' Stopping only sets 是否停止批量导入. The thread itself is not aborted here.
                Button1确定开始批量导入.Text = "开始批量导入"
                是否停止批量导入 = True
            End If
        Catch ex As Exception
            写入错误日志(ex)
        End Try
    End Sub

End Class
