''' <summary>
''' Keeps the job-title table tb_zhiWu and shows it in DataGridView1. 读取职务 reloads the grid from the
''' table, and both adding and deleting write with SQL执行 and then call it, so the grid follows the
''' table. The name acts as the key: adding refuses a name already stored, and deleting goes by
''' name. Single quotes in names are doubled before the text is put into SQL.
''' </summary>
Public Class 职务
    '读取职务
    Public Sub 读取职务()
        ' A read error is reported, and the grid stays empty.
        Try
            ' Cleared first, so an empty table leaves no old rows showing.
            DataGridView1.DataSource = Nothing
            Dim dt As DataTable = 查询表("select * from tb_zhiWu")
            If dt.Rows.Count > 0 Then
                ' Columns are bound by field name before the source is set.
                Me.职务ID.DataPropertyName = "职务ID"
                Me.职务名称.DataPropertyName = "职务名称"
                DataGridView1.DataSource = dt
            End If

        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Private Sub Button1确定添加_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1确定添加.Click
        Try
            If TextBox1职务名称.Text.Trim() = "" Then
                提示信息("请输入职务名称！")
                Exit Sub
            End If
            ' The trimmed name is used for both the duplicate check and the insert, so " 经理 " is
            ' stored as "经理".
            Dim rightname As String = TextBox1职务名称.Text.Trim()
            Dim dt As DataTable = 查询表("select * from tb_zhiWu where 职务名称='" & Replace(rightname, "'", "''") & "'")
            If dt.Rows.Count > 0 Then  '此栏位的值已经存在
                提示信息("职务已经存在,不能重复添加！")
                Exit Sub
            End If
            ' 职务ID is given by the database.
            SQL执行("insert into tb_zhiWu(职务名称) values('" & Replace(rightname, "'", "''") & "')")
            TextBox1职务名称.Text = ""
            读取职务()
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    '窗体加载
    Private Sub 职务_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            读取职务()
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Private Sub 删除选中职务ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除选中职务ToolStripMenuItem.Click
        Try
            ' If no row is selected, CurrentRow is Nothing and the exception goes to 错误处理.
            Dim rightname As String = Me.DataGridView1.CurrentRow.Cells("职务名称").Value
            SQL执行("delete from tb_zhiWu where 职务名称='" & Replace(rightname, "'", "''") & "'")
            读取职务()
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

End Class
