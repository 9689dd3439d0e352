''' <summary>
''' 编辑一个产品属性（产地、单位、规格、型号、供应商、色泽）的可选值：表 产品属性 中该 属性 一行的 内容，
''' 以 "|" 连接；没有这一行时保存会插入它。
''' </summary>
Public Class Form2_产品属性
    Inherits System.Windows.Forms.Form

    ''' <summary>要编辑的属性名。</summary>
    Public 修改属性 As String = ""

    Friend WithEvents ListBox1内容 As New ListBox With {.Location = New Point(12, 12), .Size = New Size(200, 200)}
    Friend WithEvents TextBox1新值 As New TextBox With {.Location = New Point(220, 12), .Size = New Size(120, 21)}
    Friend WithEvents Button1添加 As New Button With {.Location = New Point(220, 40), .Size = New Size(120, 25), .Text = "添加"}
    Friend WithEvents Button1删除 As New Button With {.Location = New Point(220, 72), .Size = New Size(120, 25), .Text = "删除选中"}
    Friend WithEvents Button1确定保存 As New Button With {.Location = New Point(220, 187), .Size = New Size(120, 25), .Text = "保存"}

    Public Sub New()
        ClientSize = New Size(352, 224)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        Controls.AddRange({ListBox1内容, TextBox1新值, Button1添加, Button1删除, Button1确定保存})
        AcceptButton = Button1添加
    End Sub

    Private Sub Form2_产品属性_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            Text = 修改属性 & "管理"
            Dim dt As DataTable = 查询表("select 内容 from 产品属性 where 属性=@p0", 修改属性)
            If dt.Rows.Count > 0 Then ListBox1内容.Items.AddRange(dt.Rows(0)("内容").ToString.Split({"|"c}, StringSplitOptions.RemoveEmptyEntries))
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Private Sub Button1添加_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1添加.Click
        Dim 值 As String = TextBox1新值.Text.Trim.Replace("|", "")
        If 值 <> "" AndAlso Not ListBox1内容.Items.Contains(值) Then ListBox1内容.Items.Add(值)
        TextBox1新值.Text = ""
    End Sub

    Private Sub Button1删除_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1删除.Click
        If ListBox1内容.SelectedItem IsNot Nothing Then ListBox1内容.Items.Remove(ListBox1内容.SelectedItem)
    End Sub

    Private Sub Button1确定保存_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1确定保存.Click
        Try
            Dim 内容 As String = String.Join("|", ListBox1内容.Items.Cast(Of String))
            If SQL执行("update 产品属性 set 内容=@p1 where 属性=@p0", 修改属性, 内容) = 0 Then SQL执行("insert into 产品属性(属性,内容) values(@p0,@p1)", 修改属性, 内容)
            DialogResult = DialogResult.OK
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

End Class
