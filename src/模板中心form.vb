''' <summary>
''' 模板中心：列出打印模板文件夹（默认模板地址）中的模板，可新建、修改、删除；新建与修改都在 修改模板 中进行。
''' </summary>
Public Class 模板中心form
    Inherits System.Windows.Forms.Form

    Friend WithEvents ListBox1模板列表 As New ListBox With {.Dock = DockStyle.Fill}
    Friend WithEvents Button1新建模板 As New Button With {.Text = "新建模板", .Dock = DockStyle.Top}
    Friend WithEvents Button1修改模板 As New Button With {.Text = "修改选中模板", .Dock = DockStyle.Top}
    Friend WithEvents Button1删除模板 As New Button With {.Text = "删除选中模板", .Dock = DockStyle.Top}

    Public Sub New()
        Text = "模板中心"
        ClientSize = New Size(360, 400)
        StartPosition = FormStartPosition.CenterParent
        Dim 按钮栏 As New Panel With {.Dock = DockStyle.Right, .Width = 110}
        按钮栏.Controls.AddRange({Button1删除模板, Button1修改模板, Button1新建模板})
        Controls.AddRange({ListBox1模板列表, 按钮栏})
    End Sub

    Private Sub 刷新列表(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ListBox1模板列表.Items.Clear()
        ListBox1模板列表.Items.AddRange(列出模板())
    End Sub

    Private Sub Button1新建模板_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1新建模板.Click
        Dim 编辑 As New 修改模板 With {.修改已有模板 = False}
        If 编辑.ShowDialog() = DialogResult.OK Then ListBox1模板列表.SelectedItem = 编辑.新添加模板名称
    End Sub

    Private Sub Button1修改模板_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1修改模板.Click, ListBox1模板列表.DoubleClick
        If ListBox1模板列表.SelectedItem Is Nothing Then Return
        Dim 编辑 As New 修改模板 With {.修改已有模板 = True, .模板地址 = ListBox1模板列表.SelectedItem.ToString}
        编辑.ShowDialog()
    End Sub

    Private Sub Button1删除模板_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1删除模板.Click
        Try
            If ListBox1模板列表.SelectedItem Is Nothing Then Return
            If MsgBox("确定删除模板 " & ListBox1模板列表.SelectedItem.ToString & " 吗？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Return
            IO.File.Delete(IO.Path.Combine(默认模板地址, ListBox1模板列表.SelectedItem.ToString))
            ListBox1模板列表.Items.Remove(ListBox1模板列表.SelectedItem)
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

End Class
