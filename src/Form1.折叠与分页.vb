' Splits the rows of the DataTable in 数据表 into pages of 88 and shows one page at a time in a
' DataGridView. The same form part also collapses or restores the left menu panel and highlights
' the active toolbar button. 读取 computes the row and page counts and shows page one. Each
' navigation handler sets 当前页 and the start row 当前位置, then calls 显示数据表数据, which copies that page's
' rows into a clone of the table and binds the clone. 当前位置 is shared state: 显示数据表数据 reads it as
' the first row and leaves it just past the page, so every caller must set it first.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private 折叠按钮 As System.Windows.Forms.Button
    Private _inFullScreen As Boolean
    Dim 每页显示记录数 As Integer
    Dim 总记录数 As Integer
    Dim 总页数 As Integer
    Dim 当前页 As Integer
    Dim 当前位置 As Integer
    Private 数据表 As DataTable

    Public Sub 左边分割()
        Try
            ' The button text records the panel state: one text means expanded and the other
            ' collapsed, and each branch swaps it to the other.
            If 折叠按钮.Text = Chr(22686) & Chr(64) Then
                ' While _inFullScreen is set, the splitter and the text stay unchanged and only
                ' the button moves; the flag is cleared at the end so the next call toggles
                ' normally.
                If Not _inFullScreen Then
                    ' The smallest distance the splitter allows hides the menu; 180 restores its width.
                    SplitContainer1.SplitterDistance = SplitContainer1.Panel1MinSize
                    折叠按钮.Text = Chr(22825) & Chr(64)
                End If
                折叠按钮.Location = New Drawing.Point(SplitContainer1.Panel1.Right - 8, SplitContainer1.Panel1.Height / 2)
            Else
                If Not _inFullScreen Then
                    SplitContainer1.SplitterDistance = 180
                    折叠按钮.Text = Chr(22686) & Chr(64)
                End If
                折叠按钮.Location = New Drawing.Point(SplitContainer1.Panel1.Right - 8, SplitContainer1.Panel1.Height / 2)
            End If
            Me.Refresh()
            _inFullScreen = False
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the background of each listed toolbar button, then gives the passed button the
    ''' stretched menu-background image, so only that button looks selected.
    ''' </summary>
    Public Sub 改变菜单按钮背景(ByVal 当前 As System.Windows.Forms.ToolStripButton)
        Try
            Me.ToolStripButton1历史单据.BackgroundImage = Nothing
            Me.ToolStripButton2打印单据.BackgroundImage = Nothing
            Me.ToolStripButton1产品管理.BackgroundImage = Nothing
            Me.ToolStripButton1客户管理.BackgroundImage = Nothing
            Me.ToolStripButton1公司资料.BackgroundImage = Nothing
            Me.ToolStripButton1模板设置.BackgroundImage = Nothing
            Me.ToolStripButton1员工管理.BackgroundImage = Nothing
            Me.ToolStripButton1系统设置.BackgroundImage = Nothing
            ToolStripButton1.BackgroundImage = Nothing
            当前.BackgroundImage = PictureBox2菜单背景.Image
            当前.BackgroundImageLayout = ImageLayout.Stretch
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub
    '分页
    Private Sub 读取()
        Try

            每页显示记录数 = 88
            总记录数 = Me.数据表.Rows.Count()
            总页数 = 总记录数 \ 每页显示记录数
            ' Integer division, plus one page for any remainder: 200 rows gives 200 \ 88 = 2 with
            ' remainder 24, so 3 pages.
            If 总记录数 Mod 每页显示记录数 > 0 Then 总页数 = 总页数 + 1
            当前页 = 1
            当前位置 = 0
            显示数据表数据()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub 显示数据表数据()
        Try
            Dim BeginRow As Integer
            Dim EndRow As Integer
            Dim nowRow As Integer
            Dim dt2 As Data.DataTable = Me.数据表.Clone
            ' On the last page the end row is the row count instead of a full page; with 200 rows,
            ' page 3 copies rows 176 to 199, which is 24 rows.
            If 当前页 >= 总页数 Then
                '如果已到最后一页，则结尾行为数据表的总行数
                EndRow = 总记录数
            Else
                '未到最后一页，结尾行为该页包含的最大记录
                EndRow = 每页显示记录数 * 当前页
            End If
            BeginRow = 当前位置

            ' Shows the current page, the page count and the total row count, joined by separator
            ' characters.
            Me.Label1页数统计.Text = 当前页 & Chr(24067) & 总页数 & Chr(24339) & 总记录数 & Chr(26465)

            ' Each imported row advances 当前位置, so after the loop it points at the first row of the
            ' next page.
            For nowRow = BeginRow To EndRow - 1
                '将未分页时表的当前行的内容赋值到分页的数据表中当前行的各列
                dt2.ImportRow(Me.数据表.Rows(nowRow))
                当前位置 = 当前位置 + 1
            Next
            '将第二个数据表绑定到控件进行显示
            Me.BindingSource1.DataSource = dt2
            Me.DataGridView1.DataSource = Me.BindingSource1
        Catch ex As Exception

        End Try
    End Sub
    Private Sub 首页(ByVal sender As Object, ByVal e As EventArgs) Handles Button1头页.Click
        Try
            当前页 = 1
            If 当前页 <= 0 Then
                MessageBox.Show("已经是首页！")
                Return
            End If

            当前位置 = 0
            显示数据表数据()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub 上一页(ByVal sender As Object, ByVal e As EventArgs) Handles Button1上一页.Click
        Try
            当前页 = 当前页 - 1
            ' Going back from page 1 drops the counter to 0, so the page is restored to 1 and the
            ' grid is not redrawn.
            If 当前页 <= 0 Then
                当前页 = 1
                MessageBox.Show("已经是第一页！")
                Return
            End If

            当前位置 = 每页显示记录数 * (当前页 - 1)
            显示数据表数据()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub 下一页(ByVal sender As Object, ByVal e As EventArgs) Handles Button1下一页.Click
        Try
            当前页 = 当前页 + 1
            ' Past the last page, the counter is set back to the last page and the grid keeps its
            ' rows.
            If 当前页 > 总页数 Then
                当前页 = 总页数
                MessageBox.Show("已经是最后一页！")
                Return
            End If

            当前位置 = 每页显示记录数 * (当前页 - 1)
            显示数据表数据()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Starts at the first row of the final page; with 3 pages that is row 176.
    ''' </summary>
    Private Sub 尾页(ByVal sender As Object, ByVal e As EventArgs) Handles Button1尾页.Click
        Try
            当前页 = 总页数
            If 当前页 > 总页数 Then
                当前页 = 总页数
                MessageBox.Show("已经是尾页！")
                Return
            End If
            当前位置 = 每页显示记录数 * (总页数 - 1)
            显示数据表数据()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub 跳转(ByVal sender As Object, ByVal e As EventArgs) Handles Button1跳转.Click
        Try
            If Me.TextBox1跳转.Text.Trim() = "" OrElse Me.TextBox1跳转.Text.Trim = "请输入数字" Then
                Call MsgBox("请输入要跳转到的页码！", 0)
            Else
                '转换为整数
                当前页 = CInt(Me.TextBox1跳转.Text.Trim())
                ' A page before the first shows the first page.
                If 当前页 < 1 Then 当前页 = 1
                If 当前页 > 总页数 Then
                    当前页 = 总页数
                    MessageBox.Show("已经是尾页！")
                    Return
                End If
                当前位置 = 每页显示记录数 * (当前页 - 1)
                显示数据表数据()
            End If
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

End Class
