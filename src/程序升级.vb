''' <summary>有新版本时告诉用户，用户选 立即升级 时 ShowDialog 给 OK。</summary>
Public Class 程序升级

    Private Sub Button2转到网盘升级_Click(sender As Object, e As EventArgs) Handles Button2转到网盘升级.Click
        Try
            Process.Start(NetDiskUrl)
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

End Class
