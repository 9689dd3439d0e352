' Loads a form that imports customers in bulk from an .xls workbook. On load it fills the salesman
' dropdown from 客户表 and restores checkbox and path settings from the INI file. Picking a file
' clears the grid and progress bar, shows the radar picture, reads the table names, and then hands
' the load to a background thread. That thread reaches controls through Invoke and fills
' DataGridView2批量导入. Back on the UI thread it hides the picture, reads column records when rows
' exist, and starts Timer1.
Option Explicit On
Imports System.Web.UI.WebControls
Imports System.Threading
Imports Microsoft.Office.Interop
Imports System.Data
Imports System.Data.OleDb
Partial Public Class Form2_批量导入客户
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each saved import option in the INI section (批量导入客户列的设置) is applied only when its stored
    ''' value is non-empty, so a missing key keeps the control's designer default.
    ''' </summary>
    Private Sub Form2_批量导入客户_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Try
                Me.ComboBox所属业务员.Items.Clear()
            Catch ex As Exception
                错误处理(ex)
            End Try
            Call 加载列表到控件(Me.ComboBox所属分类, 0, "All_Type")
            ' Each row of 客户表 becomes one dropdown item carrying md and 客户名称. Index 0 is selected
            ' only when at least one row came back, because selecting index 0 of an empty list
            ' would throw.
            Dim DataTable业务员 As DataTable = 查询表("select * from 客户表 order by md")
            If DataTable业务员.Rows.Count > 0 Then
                For Each dr As DataRow In DataTable业务员.Rows
                    Me.ComboBox所属业务员.Items.Add(New 下拉项目(dr("md").ToString, dr("客户名称").ToString))
                Next
                Me.ComboBox所属业务员.SelectedIndex = 0
            End If

            If ReadIniValue("(批量导入客户列的设置)", "键是否已经设置", "", IniPath).ToString <> "" Then
                ' The stored text is converted to Boolean implicitly, so it must read as a Boolean
                ' such as "True" or "False".
                Me.CheckBox1第一行为标题.Checked = ReadIniValue("(批量导入客户列的设置)", "键是否已经设置", "", IniPath).ToString
            End If
            If ReadIniValue("(批量导入客户列的设置)", "键判断客户名称重复", "", IniPath).ToString <> "" Then
                Me.CheckBox1批量导入判断_客户名称.Checked = ReadIniValue("(批量导入客户列的设置)", "键判断客户名称重复", "", IniPath).ToString
            End If
            If ReadIniValue("(批量导入客户列的设置)", "键判断联系人重复", "", IniPath).ToString <> "" Then
                Me.CheckBox1批量导入判断_联系人.Checked = ReadIniValue("(批量导入客户列的设置)", "键判断联系人重复", "", IniPath).ToString
            End If
            If ReadIniValue("(批量导入客户列的设置)", "键判断电话重复", "", IniPath).ToString <> "" Then
                Me.CheckBox1批量导入判断_电话.Checked = ReadIniValue("(批量导入客户列的设置)", "键判断电话重复", "", IniPath).ToString
            End If
            If ReadIniValue("(批量导入客户列的设置)", "键保存好的EXCEL文件地址", "", IniPath).ToString.Trim <> "" Then
                Me.TextBox1EXCEL文件地址.Text = ReadIniValue("(批量导入客户列的设置)", "键保存好的EXCEL文件地址", "", IniPath).ToString.Trim
            End If
            Me.ComboBox公司类型.SelectedIndex = 0
            ' Places the caret after the last character of the restored path.
            Me.TextBox1EXCEL文件地址.SelectionStart = Me.TextBox1EXCEL文件地址.Text.Length
            _b判断网络连接是否可以 = True
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Button1选择EXCEL文件_Click(sender As System.Object, e As System.EventArgs) Handles Button1选择EXCEL文件.Click
        Try
            ' The flag stays False while the file is being chosen and is set True only just before
            ' the worker thread starts.
            _bool是正在导入数据 = False
            Dim openFileDialog1 As New OpenFileDialog()

            openFileDialog1.Title = "请选择要导入的EXCEL文件"
            openFileDialog1.FileName = ""
            openFileDialog1.RestoreDirectory = True
            openFileDialog1.Filter = "Excel文件(1997-2004版)只可以导入前3列 (*.xls)|*.xls"
            openFileDialog1.ValidateNames = True
            openFileDialog1.CheckFileExists = True
            openFileDialog1.CheckPathExists = True
            Dim _新文件路径 As String = String.Empty
            If openFileDialog1.ShowDialog() = DialogResult.OK Then
                Me.TextBox1EXCEL文件地址.Text = openFileDialog1.FileName
                _新文件路径 = openFileDialog1.FileName
            End If
            ' Cancelling the dialog leaves the path empty, so the user is asked to choose a file
            ' and nothing else runs.
            If _新文件路径 = "" Then
                System.Windows.Forms.MessageBox.Show("请选择要导入的Excel文件!")
                Exit Sub
            End If
            '========================================================================

            Try
                Me.DataGridView2批量导入.DataSource = Nothing
            Catch ex As Exception

            End Try
            Try
                Me.ProgressBar1.Value = 0
            Catch ex As Exception

            End Try
            Me.PictureBox1雷达效果.Visible = True
            '============================================================================
            Try
                ' A failure here is reported, but the import thread is still started afterwards.
                Call GetExcelTableNames(_新文件路径) ' 获取表名
            Catch ex As Exception
                错误处理(ex)
            End Try
            '============================================================================
            _bool是正在导入数据 = True
            Dim _线程th As New Thread(AddressOf 导入数据1)
            ' As a background thread it does not keep the process alive once the application's
            ' foreground threads end.
            _线程th.IsBackground = True
            _线程th.Start()
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the worker thread started by the file button.
    ''' </summary>
    Public Sub 导入数据1()
        Try
            ' The controls are read and changed on the UI thread.
            ExcelToDataGridView(CStr(Invoke(New Func(Of String)(Function() TextBox1EXCEL文件地址.Text))), Me.DataGridView2批量导入) '将EXCEL加载到DataGridView控件中
            Invoke(New MethodInvoker(Sub()
                                         Me.PictureBox1雷达效果.Visible = False
                                         If DataGridView2批量导入.RowCount > 0 Then
                                             ' Column records are read only when the grid received
                                             ' at least one row.
                                             Call 读取列记录()
                                         End If
                                         Me.Timer1.Interval = 800
                                         Me.Timer1.Enabled = True
                                     End Sub))

            ' The two checks run in this order so that one call advances the counter by a single
            ' step: 0 becomes 1, 1 becomes 2, and 2 or any other value is left unchanged.
            If intKCFruschck = 1 Then
                intKCFruschck = 2
            End If
            If intKCFruschck = 0 Then
                intKCFruschck = 1
            End If


        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

End Class
