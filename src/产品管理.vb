' A product management form. On load it reads the categories, then decides from the INI key "所有信息"
' whether the image column is shown, then loads every product (category 0, empty keyword), the
' product attributes and the saved sub-category search option. An add-product panel opens above
' the list by moving the list group box down and shrinking it, and closes by reversing that. The
' two filter fields keep a category ID and a keyword so the list can be reloaded with the same
' filter after a display change.
Partial Class 产品管理
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both fields are declared As String, so the category ID goes through CInt before it is passed
    ''' back to 读取产品.
    ''' </summary>
    Private 当前分类ID, 当前关键字 As String

    Private Sub 产品管理_Load(ByVal e As Object, ByVal w As System.EventArgs) Handles MyBase.Load
        Try
            设置窗体标题(Me.Handle, Me.Text)
            读取产品分类()
            ' Closing through the button handler also moves the list box back up, so the layout
            ' starts in the closed state.
            If Me.GroupBox1添加产品.Visible = True Then
                Button1关闭添加产品_Click(Nothing, Nothing)
            End If
            ' Images are hidden only when the stored value is exactly "False". An empty or any
            ' other value shows them at a row height of 100.
            If ReadIniValue("系统配置", "所有信息", "", IniPath).ToString <> "" AndAlso ReadIniValue("系统配置", "所有信息", "", IniPath).ToString = "False" Then
                DataGridView1产品列表.Columns("Column1产品图片").Visible = False
                DataGridView1产品列表.RowTemplate.Height = 23
                CheckBox1显示产品图片.Checked = False
            Else
                DataGridView1产品列表.Columns("Column1产品图片").Visible = True
                DataGridView1产品列表.RowTemplate.Height = 100
                CheckBox1显示产品图片.Checked = True
            End If

            Me.读取产品(0, "")

            Call Me.读取产品属性()

            ' The stored text is only converted with CBool when it is non-empty, so a missing key
            ' leaves the checkbox as designed.
            If ReadIniValue("系统配置", "搜索包含子分类", "", IniPath).ToString <> "" Then
                Me.CheckBox1包含子分类.Checked = CBool(ReadIniValue("系统配置", "搜索包含子分类", "", IniPath).ToString)
            End If
            Me.Refresh()

        Catch ex As Exception

            错误处理(ex)
        End Try
    End Sub
    Private Sub CheckBox1显示产品图片_Click(ByVal e As Object, ByVal w As System.EventArgs) Handles CheckBox1显示产品图片.Click
        Try


            ' The checkbox state is saved as "True" or "False", the same text the load step
            ' compares against.
            WriteIniValue("系统配置", "所有信息", CStr(CheckBox1显示产品图片.Checked), IniPath)
            If CheckBox1显示产品图片.Checked = True Then
                DataGridView1产品列表.Columns("Column1产品图片").Visible = True
                ' RowTemplate.Height only affects rows created afterwards, which is why the list
                ' is reloaded with the current filter.
                DataGridView1产品列表.RowTemplate.Height = 100
            Else
                DataGridView1产品列表.Columns("Column1产品图片").Visible = False
                DataGridView1产品列表.RowTemplate.Height = 23
            End If
            读取产品(CInt(当前分类ID), 当前关键字)
        Catch ex As Exception

            错误处理(ex)
        End Try
    End Sub
    Private Sub Button1关闭添加产品_Click(ByVal e As Object, ByVal w As System.EventArgs) Handles Button1关闭添加产品.Click
        Try

            关闭显示添加产品(False)
        Catch ex As Exception

            错误处理(ex)
        End Try
    End Sub
    Public Sub 关闭显示添加产品(ByVal ok As Boolean)
        Try

            ' The offsets are relative, so each call assumes the panel was in the opposite state.
            ' Two calls in a row with the same value would shift the list twice.
            Me.GroupBox1添加产品.Visible = ok
            If ok = True Then
                Me.Button1关闭添加产品.Visible = True
                Me.Button1显示添加产品.Visible = False
                ' For example, with a panel height of 200, a list at Top 10 with height 500
                ' becomes Top 210 with height 300, so its bottom edge stays at 510.
                Me.GroupBox1产品列表.Top = Me.GroupBox1产品列表.Top + Me.GroupBox1添加产品.Height
                Me.GroupBox1产品列表.Height = Me.GroupBox1产品列表.Height - Me.GroupBox1添加产品.Height
            Else
                Me.Button1关闭添加产品.Visible = False
                Me.Button1显示添加产品.Visible = True
                Me.GroupBox1产品列表.Top = Me.GroupBox1产品列表.Top - Me.GroupBox1添加产品.Height
                Me.GroupBox1产品列表.Height = Me.GroupBox1产品列表.Height + Me.GroupBox1添加产品.Height

            End If


        Catch ex As Exception

            错误处理(ex)
        End Try
    End Sub
    Private Sub Button1显示添加产品_Click(ByVal e As Object, ByVal w As System.EventArgs) Handles Button1显示添加产品.Click
        Try
            关闭显示添加产品(True)
        Catch ex As Exception

            错误处理(ex)
        End Try

    End Sub

    Private Sub Button1添加分类_Click(ByVal e As Object, ByVal w As System.EventArgs) Handles Button1添加分类.Click
        Try
            Dim add As New 添加产品分类
            ' The dialog is modal, and categories are re-read after it closes whatever it
            ' returned.
            add.ShowDialog()

            读取产品分类()
        Catch ex As Exception

            错误处理(ex)
        End Try
    End Sub
    Private Sub TextBox1产品名称_TextChanged(ByVal e As Object, ByVal w As System.EventArgs) Handles TextBox1产品名称.TextChanged
        Try
            ' The code is rebuilt from the trimmed name on every text change.
            Me.TextBox1拼音编码.Text = 获取拼音编码(Me.TextBox1产品名称.Text.Trim)
        Catch ex As Exception

            错误处理(ex)
        End Try
    End Sub

    Private Sub Button1重置表单_Click(ByVal e As Object, ByVal w As System.EventArgs) Handles Button1重置表单.Click
        Try
            重置()
            提示信息("表单重置完成")

        Catch ex As Exception

            错误处理(ex)
        End Try
    End Sub

    Public Sub 重置()
        Try
            Me.TextBox1产品名称.Text = ""

            Me.TextBox1包装方式.Text = ""
            Me.TextBox1材质.Text = ""
            ' Price boxes are reset to "0.00" rather than emptied. The other text boxes are
            ' cleared.
            Me.TextBox1成本价.Text = "0.00"
            Me.TextBox1拼音编码.Text = ""
            Me.TextBox1条码.Text = ""
            Me.TextBox1重量.Text = ""
            Me.TextBox1销售价.Text = "0.00"
            Me.TextBox1销售价2.Text = "0.00"
            Me.TextBox1自定义1.Text = ""
            Me.TextBox1自定义2.Text = ""
            Me.TextBox1自定义2.Text = ""
            Me.TextBox1自定义3.Text = ""
            Me.TextBox1自定义4.Text = ""
            Me.TextBox1自定义5.Text = ""
            Me.TextBox1自定义6.Text = ""

            ' Clearing the image and both Tag values leaves no picture or tag data from the
            ' previous entry.
            Me.PictureBox1产品图片.Image = Nothing
            Me.PictureBox1产品图片.Tag = ""
            Me.Button1确定添加.Tag = ""
        Catch ex As Exception

            错误处理(ex)
        End Try
    End Sub
End Class
