''' <summary>
''' Dialog for adding or editing a product category. On load it fills the parent combo box through
''' 读取产品分类, and in edit mode (修改 set) it then selects the item whose value equals 父id. Saving sends
''' the trimmed, URL-escaped name and the selected parent value to the edit or add endpoint. An edit
''' closes the form, while an add reloads the list and clears the name so another category can be
''' entered.
''' </summary>
Public Class 添加产品分类
    Public 修改 As Boolean = False
    Public 分类id As Integer = 0
    Public 父id As Integer = 0

    Private Sub 添加产品分类_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            设置窗体标题(Me.Handle, Me.Text)
            读取产品分类()
            If 修改 = True Then '修改分类时
                ' If no item's value equals 父id, the selection stays on the top-level entry set by
                ' 读取产品分类.
                For i As Integer = 0 To ComboBox1所属分类.Items.Count - 1
                    If CInt(CType(ComboBox1所属分类.Items(i), 下拉项目).值) = 父id Then
                        ComboBox1所属分类.Text = CType(ComboBox1所属分类.Items(i), 下拉项目).文字
                    End If
                Next

            End If
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub
    Public Sub 读取产品分类()
        Try
            Try
                ComboBox1所属分类.Items.Clear()
                ' The "0" entry stands for the top level, so a 父id of 0 selects it when editing.
                ComboBox1所属分类.Items.Add(New 下拉项目("0", "分类"))
                加载列表到控件(ComboBox1所属分类, 0, "分类")
                ' Always selecting an item here keeps SelectedItem non-null for the casts in the
                ' save handler.
                ComboBox1所属分类.SelectedIndex = 0
            Catch ex As Exception
                错误处理(ex)
            End Try
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button1确定保存_Click(sender As Object, e As EventArgs) Handles Button1确定保存.Click
        Try

            ' Because the check uses the trimmed text, a name made only of spaces is also
            ' rejected.
            If TextBox1分类名称.Text.Trim = "" Then
                MsgBox("先输入分类名称再保存")
                TextBox1分类名称.Focus()
                Exit Sub
            End If

            If 修改 = True Then

                ' The category id is read from the save button's Tag, not from 分类id, so the caller
                ' must set Tag before showing the dialog.
                DLLFORPOST.接口POST返回字符串("提交产品分类修改.php?分类名=" & Uri.EscapeDataString(TextBox1分类名称.Text.Trim) & "&父id=" & CType(ComboBox1所属分类.SelectedItem, 下拉项目).值 & "&id=" & Button1确定保存.Tag)

                提示信息("修改成功")
                Me.Close()
            Else
                DLLFORPOST.接口POST返回字符串("添加产品分类.php?分类名=" & Uri.EscapeDataString(TextBox1分类名称.Text.Trim) & "&父id=" & CType(ComboBox1所属分类.SelectedItem, 下拉项目).值)
                读取产品分类()
                TextBox1分类名称.Text = ""
                提示信息("添加成功")
            End If
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Private Sub Button1关闭窗口_Click(sender As Object, e As EventArgs) Handles Button1关闭窗口.Click
        Me.Close()
    End Sub

End Class
