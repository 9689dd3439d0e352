''' <summary>
''' Edits a report template in an embedded designer, where 模板地址 must be set before the form loads,
''' and loading and saving both go through one shared report object.
''' </summary>
Public Class Form2_设计模板

    Public 模板地址 As String = ""
    Dim 报表对象 As New grproLib.GridppReport
    Private Sub Form2_设计模板_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            AxGRDesigner1.Report = 报表对象
            报表对象.LoadFromFile(模板地址)
            AxGRDesigner1.Reload()
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Private Sub Button1保存模板_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1保存模板.Click
        Try
            If 模板地址 <> "" Then
                ' Pushes pending designer edits into the report object, so the saved file includes
                ' them.
                AxGRDesigner1.Post()
                报表对象.SaveToFile(模板地址)
                MsgBox("模板已保存")
            End If
        Catch ex As Exception
            WriteErrorLog(ex)
        End Try

    End Sub

End Class
