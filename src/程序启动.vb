Public Class 程序启动
    Private Sub 程序启动_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim 问候用户 As String = "亲，"
            ' Hour is shifted by 2, so 0 To 1 covers 2:00–3:59, 4 To 5 6:00–7:59, 9 To 10
            ' 11:00–12:59 and 12 To 15 14:00–17:59; unmatched hours keep the plain greeting.
            Select Case Now.Hour - 2
                Case 0 To 1
                    问候用户 = "凌晨好！亲，"
                Case 4 To 5
                    问候用户 = "早晨好！亲，"
                Case 9 To 10
                    问候用户 = "中午好！亲，"
                Case 12 To 15
                    问候用户 = "下午好！亲，"
            End Select
            Label2问候.Text = 问候用户 & "您早！"
        Catch ex As Exception
        End Try

    End Sub

End Class
