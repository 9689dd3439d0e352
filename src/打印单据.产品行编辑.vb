Partial Public Class 打印单据
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Running sum of 优惠后总额 over the counted rows, rebuilt from 0 on every cell edit.
    ''' </summary>
    Private hP827c2kf6 As Double

    '新增_点击_产品列表
    Private Sub DataGridView1产品列表_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1产品列表.CellDoubleClick
        Try
            If Me.DataGridView1产品列表.Columns(e.ColumnIndex).Name = "名称" Then
                Dim F As New 选择产品
                F.Y = MousePosition.Y + 25
                F.X = Me.Location.X + 21
                F.w = DataGridView1产品列表.Width
                Dim kk = F.ShowDialog()
                If kk = Windows.Forms.DialogResult.OK Then
                    Dim PID = F.产品id
                    ' Single quotes in the id are doubled so they cannot end the SQL string
                    ' literal.
                    Dim DT = 查询表("select * from 产品表 where 索引='" & Replace(PID, "'", "''") & "'")
                    If DT.Rows.Count > 0 Then
                        ' Writes into the grid's last row, which is kept as a blank trailing row.
                        ' Each product fills that row and then adds a new blank row below. 增加数量
                        ' starts at the row index, so with 2 products plus the blank row, RC is 2
                        ' and the new line gets 序号 3.
                        Dim RC = Me.DataGridView1产品列表.RowCount - 1
                        Dim 增加数量 = RC
                        For Each RW As DataRow In DT.Rows
                            增加数量 += 1
                            Me.DataGridView1产品列表.Rows(RC).Cells("序号").Value = 增加数量
                            ' Every grid column that 产品表 also has gets the product's value; 单价 and 销售价1 take
                            ' 销售价, and the renamed columns 名称, 条形码 and 颜色 take 产品名称, 条码 and 色泽.
                            For Each 列 As DataGridViewColumn In Me.DataGridView1产品列表.Columns
                                Dim 产品列 As String = If(列.Name = "单价" Or 列.Name = "销售价1", "销售价", If(列.Name = "名称", "产品名称", If(列.Name = "条形码", "条码", If(列.Name = "颜色", "色泽", 列.Name))))
                                If DT.Columns.Contains(产品列) Then Me.DataGridView1产品列表.Rows(RC).Cells(列.Name).Value = RW.Item(产品列).ToString
                            Next
                            RC += 1
                            ' The new trailing row is blank. The next product picked writes over it.
                            添加空行()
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
                    Me.DataGridView1产品列表.CurrentRow.Cells("名称").Value = ""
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
                If Not (Me.DataGridView1产品列表.CurrentRow.Cells("金额").Value Is Nothing OrElse Me.DataGridView1产品列表.CurrentRow.Cells("金额").Value.ToString.Trim = "") Then
                    Try
                        总价 = Me.DataGridView1产品列表.CurrentRow.Cells("金额").Value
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
                Me.DataGridView1产品列表.CurrentRow.Cells("金额").Value = 小数点后两位(优惠后总额)
            End If

            Dim A As Double = 0
            hP827c2kf6 = 0
            ' Only rows with a non-blank 名称 are counted, which keeps the blank trailing row out of the
            ' sums. A Nothing 名称 throws and leaves the text boxes unchanged.
            For SL As Integer = 0 To Me.DataGridView1产品列表.RowCount - 1
                If Not Me.DataGridView1产品列表.Rows(SL).Cells("名称").Value.ToString.Trim = "" Then
                    A += Val(Me.DataGridView1产品列表.Rows(SL).Cells("数量").Value)
                    hP827c2kf6 += Val(Me.DataGridView1产品列表.Rows(SL).Cells("金额").Value)
                    ' The label ends up showing the unit of the last counted row.
                    Me.Label21统计单位.Text = Me.DataGridView1产品列表.Rows(SL).Cells("单位").Value.ToString
                End If
            Next
            Me.TextBox1统计数量.Text = A
            Me.TextBox1统计总额.Text = 小数点后两位(hP827c2kf6)
            ' 优惠后总额 is the sum plus 运费 less 优惠.
            Me.TextBox1优惠后总额.Text = 小数点后两位(hP827c2kf6 + Val(TextBox1运费.Text) - Val(TextBox1优惠.Text))
            Try
                ' Keeps a blank row at the end of the grid. One is added when the last row has a
                ' 名称, and also when this check throws because there are no rows or 名称 is Nothing.
                If Not Me.DataGridView1产品列表.Rows(Me.DataGridView1产品列表.RowCount - 1).Cells("名称").Value.ToString.Trim = "" Then
                    添加空行()
                End If
            Catch ex As Exception
                添加空行()
            End Try
        Catch ex As Exception
            错误处理(ex)
        End Try

    End Sub


    ''' <summary>
    ''' Sets 检测通过 to True only when a customer name is entered and the first grid row has a 名称. A
    ''' failed check shows a message, moves focus and sets 检测通过 to False.
    ''' </summary>
    Public Sub 检测()
        Try
            If Me.TextBox1客户名称.Text.Trim = "" Then
                检测通过 = False
                MsgBox("客户名称必须填写！")
                Me.TextBox1客户名称.Focus()
                改变颜色("red", Me.TextBox1客户id)
                Exit Sub
            End If
            ' Only the first row is checked. With no rows at all, Rows(0) throws and 检测通过 keeps its
            ' previous value.
            If Me.DataGridView1产品列表.Rows(0).Cells("名称").Value.ToString.Trim = "" Then
                检测通过 = False
                MsgBox("至少必须选择一个产品！")
                Me.DataGridView1产品列表.Focus()
                改变颜色("red", Me.Label23提示)
                Exit Sub
            End If
            检测通过 = True
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub


End Class
