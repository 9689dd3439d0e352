' Binds the salesperson combo box to the 业务员 table, toggles the custom-field panel, and re-stacks
' the customer group, hint panel and product grid on resize. The toggle changes the grid height by
' 105 relative to its current value, while 大小改变 sets it outright, so whichever runs last wins.
' Errors go to 错误处理, except in 大小改变, which discards them.
Imports System.Data.SqlClient
Imports System.Management
Imports Microsoft.Office.Interop
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Math
Imports AxgrdesLib

Partial Public Class 打印单据
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button4 As System.Windows.Forms.Button

    Dim 是否显示自定义字段 As Boolean


    Public Sub 读取业务员()
        Try
            Dim DT业务员 As DataTable
            DT业务员 = 查询表("select * from [业务员]")

            ' DisplayMember and ValueMember are set only when rows exist, but the DataSource is
            ' bound even to an empty table.
            If DT业务员.Rows.Count > 0 Then
                ComboBox1业务员.DisplayMember = "姓名"
                ComboBox1业务员.ValueMember = "ID"

            End If
            ComboBox1业务员.DataSource = DT业务员
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub
    Public Sub 显示隐藏自定义字段()
        Try
            ' When shown, the panel shrinks to 15 pixels, 20 above the statistics panel, and the
            ' grid gains 105; otherwise it grows to 111, flush above it.
            If 是否显示自定义字段 = True Then
                Button1向下滚动.Image = My.Resources.下
                Panel2自定义字段.Height = 15
                Panel2自定义字段.Location = New Point(Panel2自定义字段.Location.X, Panel2统计.Location.Y - 20)
                是否显示自定义字段 = False
                RichTextBox1自定义字段.Visible = False
                DataGridView1产品列表.Height = DataGridView1产品列表.Height + 105
            Else
                Button1向下滚动.Image = My.Resources.上
                是否显示自定义字段 = True
                Panel2自定义字段.Height = 111
                Panel2自定义字段.Location = New Point(Panel2自定义字段.Location.X, Panel2统计.Location.Y - 111)
                RichTextBox1自定义字段.Visible = True
                DataGridView1产品列表.Height = DataGridView1产品列表.Height - 105

            End If
            RichTextBox1自定义字段.Visible = False
            Panel2自定义字段.Visible = False
            Me.Refresh()
        Catch ex As Exception
            错误处理(ex)
        End Try

    End Sub

    Public Sub 大小改变()
        Try
            GroupBox1客户资料.Height = FlowLayoutPanel1.Height + 15

            Panel1提示11.Location = New Point(Panel1提示11.Location.X, GroupBox1客户资料.Location.Y + GroupBox1客户资料.Height + 6)
            DataGridView1产品列表.Location = New Point(DataGridView1产品列表.Location.X, Panel1提示11.Location.Y + Panel1提示11.Height + 6)
            ' Example: form 700, statistics 60, footer 80, customer group 120 gives
            ' 700-60-80-120-50 = 390.
            DataGridView1产品列表.Height = Me.Height - Panel2统计.Height - GroupBox1表尾.Height - GroupBox1客户资料.Height - 50
        Catch ex As Exception
        End Try
    End Sub

End Class
