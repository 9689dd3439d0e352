' Lets the user pick an .xlsx workbook, reads its sheet names, then loads it into the grid on a
' background thread. The click handler resets the grid and progress bar, shows the radar picture
' and starts 导入数据1. That method fills the grid, then on the UI thread hides the picture, reads
' column records if rows arrived, and starts Timer1. 正在导入数Value is shared state across runs.
Partial Public Class Form2_批量导入产品
    Inherits System.Windows.Forms.Form

    Dim 导入数据1完 As Boolean
    Dim 正在导入数Value As Integer '0空闲 1操作中 2操作完毕
    Private Sub Button1选择EXCEL文件_Click(sender As System.Object, e As System.EventArgs) Handles Button1选择EXCEL文件.Click
        Dim t As Threading.Thread
        Try
            导入数据1完 = False
            Dim dig As New OpenFileDialog()
            dig.Title = "导入订单"
            dig.FileName = ""
            dig.RestoreDirectory = True
            dig.Filter = "Excel工作簿(*.xlsx)|*.xlsx"
            dig.ValidateNames = True
            dig.CheckFileExists = True
            dig.CheckPathExists = True
            Dim strFileName As String = String.Empty
            If dig.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                TextBox1EXCEL文件地址.Text = dig.FileName
                strFileName = dig.FileName
            End If

            ' A cancelled dialog leaves strFileName empty, so the handler warns and returns before
            ' clearing the grid or starting a thread.
            If strFileName = "" Then
                MessageBox.Show("选择有效的文件")
                Exit Sub
            End If
            Try
                DataGridView2批量导入.DataSource = Nothing
            Catch ex As Exception
            End Try

            Try
                ProgressBar1.Value = 0
            Catch ex As Exception
            End Try
            PictureBox1雷达效果.Visible = True


            Try
                ' A failure here is only logged; the import thread still starts.
                GetExcelTableNames(strFileName)
            Catch ex As Exception
                WriteErrorLog(ex)
            End Try

            导入数据1完 = True
            t = New Threading.Thread(AddressOf 导入数据1)
            t.IsBackground = True
            t.Start()
        Catch ex As Exception
            WriteErrorLog(ex)
        End Try

    End Sub
    Public Sub 导入数据1()
        Try
            ' The path comes from the text box, which was set from the same dialog result. This
            ' runs on a background thread, so the controls are read and changed on the UI thread.
            ExcelToDataGridView(CStr(Invoke(New Func(Of String)(Function() TextBox1EXCEL文件地址.Text))), DataGridView2批量导入)


            Invoke(New MethodInvoker(Sub()
                                         PictureBox1雷达效果.Visible = False
                                         If DataGridView2批量导入.RowCount > 0 Then
                                             Call 读取列记录()
                                         End If

                                         Timer1.Interval = 800
                                         Timer1.Enabled = True
                                     End Sub))


            ' The checks run in this order so each pass advances one step: 0 becomes 1, 1 becomes
            ' 2, 2 stays. Reversed, 0 would jump to 2.
            If 正在导入数Value = 1 Then
                正在导入数Value = 2
            End If
            If 正在导入数Value = 0 Then
                正在导入数Value = 1
            End If
        Catch ex As Exception
            WriteErrorLog(ex)
        End Try
    End Sub


End Class
