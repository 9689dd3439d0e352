''' <summary>
''' 程序注册：显示本机机器码，把用户输入的注册码连同机器码发给授权服务器。
''' 注册状态只由启动时的 更新() 按服务器的回答设置，这里不改变它。
''' </summary>
Public Class 程序注册
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox1机器码 As New TextBox With {.Location = New Point(80, 15), .Size = New Size(260, 21), .ReadOnly = True}
    Friend WithEvents TextBox1注册码 As New TextBox With {.Location = New Point(80, 45), .Size = New Size(260, 21)}
    Friend WithEvents Button1注册 As New Button With {.Location = New Point(265, 78), .Size = New Size(75, 25), .Text = "注册"}

    Public Sub New()
        Text = "程序注册"
        ClientSize = New Size(360, 115)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        Controls.Add(New Label With {.Location = New Point(12, 18), .AutoSize = True, .Text = "机器码"})
        Controls.Add(New Label With {.Location = New Point(12, 48), .AutoSize = True, .Text = "注册码"})
        Controls.AddRange({TextBox1机器码, TextBox1注册码, Button1注册})
        AcceptButton = Button1注册
        TextBox1机器码.Text = MachineCode
    End Sub

    Private Sub Button1注册_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1注册.Click
        Try
            Dim 回答 As String = GetWebPage(ServerUrl & "?机器码=" & Uri.EscapeDataString(MachineCode) & "&注册码=" & Uri.EscapeDataString(TextBox1注册码.Text.Trim))
            提示信息(回答 & vbCrLf & "请重新启动程序。")
        Catch ex As Exception
            WriteErrorLog(ex)
            提示信息("注册失败：连不上授权服务器。")
        End Try
    End Sub

End Class
