Partial Public Class 打印单据
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Running sum of 优惠后总额 over the counted rows, rebuilt from 0 on every cell edit.
    ''' </summary>
    Private hP827c2kf6 As Double

    '新增_点击_产品列表
    Private Sub DataGridView1产品列表_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1产品列表.CellDoubleClick
        Try
            If Me.DataGridView1产品列表.Columns(e.ColumnIndex).Name = "产品选择" Then
                Dim F As New 选择产品
                F.Y = MousePosition.Y + 25
                F.X = Me.Location.X + 21
                F.w = DataGridView1产品列表.Width
                Dim kk = F.ShowDialog()
                If kk = Windows.Forms.DialogResult.OK Then
                    Dim PID = F.产品id
                    ' Single quotes in the id are doubled so they cannot end the SQL string
                    ' literal.
                    Dim DT = 查询表("select * from 产品表 where ID='" & Replace(PID, "'", "''") & "'")
                    If DT.Rows.Count > 0 Then
                        ' Writes into the grid's last row, which is kept as a blank trailing row.
                        ' Each product fills that row and then adds a new blank row below. 增加数量
                        ' starts at the row index, so with 2 products plus the blank row, RC is 2
                        ' and the new line gets 序号 3.
                        Dim RC = Me.DataGridView1产品列表.RowCount - 1
                        Dim 增加数量 = RC
                        For Each RW As DataRow In DT.Rows
                            Dim 型号 As String = RW.Item("型号").ToString
                            Dim 产品名称 As String = RW.Item("产品名称").ToString
                            Dim 供货规格 As String = RW.Item("供货规格").ToString
                            Dim 供货单位 As String = RW.Item("供货单位").ToString
                            Dim 单位 As String = RW.Item("单位").ToString
                            Dim 单价 As String = Convert.ToDouble(RW.Item("单价").ToString)
                            Dim 执行依据 As String = RW.Item("执行依据").ToString
                            Dim 产品产地 As String = RW.Item("产品产地").ToString
                            Dim 生产企业 As String = RW.Item("生产企业").ToString
                            Dim 备案号 As String = RW.Item("备案号").ToString
                            Dim 注册证号 As String = RW.Item("注册证号").ToString
                            Dim 批准文号 As String = RW.Item("批准文号").ToString
                            Dim 灭菌有效期 As String = ""
                            Me.DataGridView1产品列表.Rows(RC).Cells("型号").Value = RW.Item("型号").ToString
                            Me.DataGridView1产品列表.Rows(RC).Cells("产品名称").Value = RW.Item("产品名称").ToString
                            Me.DataGridView1产品列表.Rows(RC).Cells("供货规格").Value = RW.Item("供货规格").ToString
                            Me.DataGridView1产品列表.Rows(RC).Cells("供货单位").Value = RW.Item("供货单位").ToString
                            Me.DataGridView1产品列表.Rows(RC).Cells("生产日期").Value = RW.Item("生产日期").ToString
                            Me.DataGridView1产品列表.Rows(RC).Cells("灭菌批号").Value = RW.Item("灭菌批号").ToString
                            Me.DataGridView1产品列表.Rows(RC).Cells("有效期至").Value = RW.Item("有效其至").ToString
                            Me.DataGridView1产品列表.Rows(RC).Cells("单价").Value = RW.Item("单价").ToString
                            Me.DataGridView1产品列表.Rows(RC).Cells("执行依据").Value = RW.Item("执行依据").ToString
                            Me.DataGridView1产品列表.Rows(RC).Cells("产品产地").Value = RW.Item("产品产地").ToString
                            Me.DataGridView1产品列表.Rows(RC).Cells("生产企业").Value = RW.Item("生产企业").ToString
                            Me.DataGridView1产品列表.Rows(RC).Cells("备案号").Value = RW.Item("备案号").ToString
                            增加数量 += 1
                            Me.DataGridView1产品列表.Rows(RC).Cells("序号").Value = 增加数量
                            Me.DataGridView1产品列表.Rows(RC).Cells("型号").Value = 型号
                            Me.DataGridView1产品列表.Rows(RC).Cells("产品名称").Value = 产品名称
                            Me.DataGridView1产品列表.Rows(RC).Cells("供货规格").Value = 供货规格
                            Me.DataGridView1产品列表.Rows(RC).Cells("供货单位").Value = 供货单位
                            Me.DataGridView1产品列表.Rows(RC).Cells("单价").Value = 单价
                            Me.DataGridView1产品列表.Rows(RC).Cells("执行依据").Value = 执行依据
                            Me.DataGridView1产品列表.Rows(RC).Cells("产品产地").Value = 产品产地
                            Me.DataGridView1产品列表.Rows(RC).Cells("生产企业").Value = 生产企业
                            Me.DataGridView1产品列表.Rows(RC).Cells("备案号").Value = 备案号
                            Me.DataGridView1产品列表.Rows(RC).Cells("注册证号").Value = 注册证号
                            Me.DataGridView1产品列表.Rows(RC).Cells("批准文号").Value = 批准文号
                            Me.DataGridView1产品列表.Rows(RC).Cells("灭菌有效期").Value = 灭菌有效期
                            RC += 1
                            ' The new trailing row holds only the 备注信息 marker. The next product
                            ' picked writes over it.
                            Me.DataGridView1产品列表.Rows.Add("", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "备注信息", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")
                        Next
                    End If
                    Me.DataGridView1产品列表.Focus()
                    ' CurrentRow is Nothing when no row is current, and the exception goes to
                    ' 拦截错误.
                    Me.DataGridView1产品列表.CurrentCell = Me.DataGridView1产品列表.CurrentRow.Cells("型号")
                    Me.DataGridView1产品列表.BeginEdit(True)
                End If
            End If
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub


    Private Sub DataGridView1产品列表_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1产品列表.CellEndEdit
        Try
            ' After an edit to 数量, 单价 or 总额 on a row whose 序号 is blank, the handler returns
            ' without recalculating. If 序号 is Nothing, ToString throws and that row is removed
            ' instead.
            If Me.DataGridView1产品列表.Columns(e.ColumnIndex).Name = "数量" Or Me.DataGridView1产品列表.Columns(e.ColumnIndex).Name = "单价" Or Me.DataGridView1产品列表.Columns(e.ColumnIndex).Name = "总额" Then
                Try
                    If Me.DataGridView1产品列表.CurrentRow.Cells("序号").Value.ToString.Trim = "" Then
                        Exit Sub
                    End If
                Catch ex As Exception
                    Me.DataGridView1产品列表.CurrentRow.Cells("产品选择").Value = ""
                    Me.DataGridView1产品列表.CurrentRow.Cells("序号").Value = ""
                    Me.DataGridView1产品列表.Rows.Remove(Me.DataGridView1产品列表.CurrentRow)
                End Try
            End If
            ' A Nothing 数量 throws here, which skips both the line total and the sums below.
            If Not Me.DataGridView1产品列表.CurrentRow.Cells("数量").Value.ToString = "" Then
                Dim 数量 As Double = 0
                If Not (Me.DataGridView1产品列表.CurrentRow.Cells("数量").Value Is Nothing OrElse Me.DataGridView1产品列表.CurrentRow.Cells("数量").Value.ToString.Trim = "") Then
                    ' This is an implicit conversion. Text that is not a number throws, the error
                    ' is swallowed and the value stays 0. The same applies to the three fields
                    ' below.
                    Try
                        数量 = Me.DataGridView1产品列表.CurrentRow.Cells("数量").Value
                    Catch ex As Exception

                    End Try
                End If
                Dim 单价 As Double = 0
                If Not (Me.DataGridView1产品列表.CurrentRow.Cells("单价").Value Is Nothing OrElse Me.DataGridView1产品列表.CurrentRow.Cells("单价").Value.ToString.Trim = "") Then
                    Try
                        单价 = Me.DataGridView1产品列表.CurrentRow.Cells("单价").Value
                    Catch ex As Exception

                    End Try
                End If
                Dim 总价 As Double = 0
                If Not (Me.DataGridView1产品列表.CurrentRow.Cells("总额").Value Is Nothing OrElse Me.DataGridView1产品列表.CurrentRow.Cells("总额").Value.ToString.Trim = "") Then
                    Try
                        总价 = Me.DataGridView1产品列表.CurrentRow.Cells("总额").Value
                    Catch ex As Exception

                    End Try
                End If
                Dim 重量 As Double = 0
                If Not (Me.DataGridView1产品列表.CurrentRow.Cells("重量").Value Is Nothing OrElse Me.DataGridView1产品列表.CurrentRow.Cells("重量").Value.ToString.Trim = "") Then
                    Try
                        重量 = Me.DataGridView1产品列表.CurrentRow.Cells("重量").Value
                    Catch ex As Exception

                    End Try
                End If

                ' Index 0 is 数量×单价, 1 is 总额×单价, 2 is 重量×单价 and 3 is 数量×总额×单价. For example, 数量 4
                ' and 单价 2.5 give 10 under formula 0. With no selection (-1), the stored value is
                ' 0.
                Dim 公式 As Integer = Me.ComboBox1计算公式.SelectedIndex
                Dim 优惠后总额 As Double = 0
                Select Case 公式
                    Case 0
                        优惠后总额 = 数量 * 单价
                    Case 1
                        优惠后总额 = 总价 * 单价
                    Case 2
                        优惠后总额 = 重量 * 单价
                    Case 3
                        优惠后总额 = 数量 * 总价 * 单价
                End Select
                Me.DataGridView1产品列表.CurrentRow.Cells("优惠后总额").Value = 小数点后两位(优惠后总额)
            End If

            Dim A As Double = 0
            hP827c2kf6 = 0
            ' Only rows with a non-blank 接料领用单位名称 are counted, which keeps helper rows out of the
            ' sums. A Nothing cell here, or a non-numeric 数量 or 优惠后总额, throws and leaves the text
            ' boxes unchanged.
            For SL As Integer = 0 To Me.DataGridView1产品列表.RowCount - 1
                If Not Me.DataGridView1产品列表.Rows(SL).Cells("接料领用单位名称").Value.ToString.Trim = "" Then
                    A += Me.DataGridView1产品列表.Rows(SL).Cells("数量").Value.ToString
                    hP827c2kf6 += Convert.ToDouble(Me.DataGridView1产品列表.Rows(SL).Cells("优惠后总额").Value.ToString)
                    ' The label ends up showing the unit of the last counted row.
                    Me.Label21统计单位.Text = Me.DataGridView1产品列表.Rows(SL).Cells("单位").Value.ToString
                End If
            Next
            Me.TextBox1统计数量.Text = A
            Me.TextBox1统计总额.Text = 小数点后两位(hP827c2kf6)
            ' Unlike 统计总额, this box gets the raw sum without 拦截小数.
            Me.TextBox1优惠后总额.Text = hP827c2kf6
            Try
                ' Keeps a non-product row at the end of the grid. One is added when the last row
                ' has a 型号, and also when this check throws because there are no rows or 型号 is
                ' Nothing.
                If Not Me.DataGridView1产品列表.Rows(Me.DataGridView1产品列表.RowCount - 1).Cells("型号").Value.ToString.Trim = "" Then
                    Me.DataGridView1产品列表.Rows.Add("", "", "", "", "", "", "", "附加信息，点+号（光标定位到数量那一列）查询产品信息库！", "", "", "", "", "", "", "", "", "", "", "", "", "", "备注信息！增加此行命令，手动清空信息后再提交，此行不会生成，可有效排除误输内容！", "", "", "", "", "", "", "", "", "", "", "", "", "备注信息", "", "", "", "", "", "")
                End If
            Catch ex As Exception
                Me.DataGridView1产品列表.Rows.Add("", "", "", "", "", "", "", "必需添加空行，防止打印出错！", "", "", "", "", "", "", "", "", "", "", "", "", "", "备注信息！必需添加空行，防止打印出错！", "", "", "", "", "", "", "", "", "", "", "", "", "备注信息", "", "", "", "", "", "")
            End Try
        Catch ex As Exception
            错误处理(ex)
        End Try

    End Sub


    ''' <summary>
    ''' Sets ms to True only when a customer name is entered and the first grid row has a 型号. A
    ''' failed check shows a message, moves focus and sets ms to False.
    ''' </summary>
    Public Sub 检测()
        Try
            If Me.TextBox1客户名称.Text.Trim = "" Then
                ms = False
                MsgBox("客户名称必须填写！")
                Me.TextBox1客户名称.Focus()
                改变颜色("red", Me.TextBox1客户id)
                Exit Sub
            End If
            ' Only the first row is checked. With no rows at all, Rows(0) throws and ms keeps its
            ' previous value.
            If Me.DataGridView1产品列表.Rows(0).Cells("型号").Value.ToString.Trim = "" Then
                ms = False
                MsgBox("至少必须选择一个产品！")
                Me.DataGridView1产品列表.Focus()
                改变颜色("red", Me.Label23提示)
                Exit Sub
            End If
            ms = True
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub


End Class
