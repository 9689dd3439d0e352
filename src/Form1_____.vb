Partial Public Class 产品管理
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the attribute editor modally, then rebuilds this pick list from the database after it
    ''' closes, so edits made in the dialog show up. The 单位, 规格, 型号 and 供应商 handlers repeat the same
    ''' steps.
    ''' </summary>
    Private Sub Button1产地管理_Click(sender As Object, e As EventArgs) Handles Button1产地管理.Click
        Try
            Dim f = New Form2_产品属性
            f.修改属性 = "产地"
            f.ShowDialog()

            ' Cleared before reloading so repeated edits never duplicate items; if no matching row
            ' exists the list stays empty.
            ComboBox3产地.Items.Clear()
            Dim dt = 查询表("select * from 产品属性 where 属性='产地'")
            If dt.Rows.Count > 0 Then
                ' Only the first matching row is read; its 内容 field holds all values as one
                ' '|'-separated string.
                Dim sv = dt.Rows(0).Item("内容").ToString.Trim
                If sv.Contains("|") Then
                    ' Blank pieces are dropped and kept pieces trimmed, e.g. "a| b||c" gives a, b,
                    ' c.
                    For Each z As String In sv.Split("|")
                        If z.ToString.Trim <> "" Then ComboBox3产地.Items.Add(z.Trim)
                    Next
                Else
                    ' A value without '|' becomes a single item as it stands.
                    ComboBox3产地.Items.Add(sv)
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1单位管理_Click(sender As Object, e As EventArgs) Handles Button1单位管理.Click
        Try
            Dim f = New Form2_产品属性
            f.修改属性 = "单位"
            f.ShowDialog()

            ComboBox1单位.Items.Clear()
            Dim dt = 查询表("select * from 产品属性 where 属性='单位'")
            If dt.Rows.Count > 0 Then
                Dim sv = dt.Rows(0).Item("内容").ToString.Trim
                If sv.Contains("|") Then
                    For Each z As String In sv.Split("|")
                        If z.ToString.Trim <> "" Then ComboBox1单位.Items.Add(z.Trim)
                    Next
                Else
                    ComboBox1单位.Items.Add(sv)
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1规格管理_Click(sender As Object, e As EventArgs) Handles Button1规格管理.Click
        Try
            Dim f = New Form2_产品属性
            f.修改属性 = "规格"
            f.ShowDialog()

            ComboBox1规格.Items.Clear()
            Dim dt = 查询表("select * from 产品属性 where 属性='规格'")
            If dt.Rows.Count > 0 Then
                Dim sv = dt.Rows(0).Item("内容").ToString.Trim
                If sv.Contains("|") Then
                    For Each z As String In sv.Split("|")
                        If z.ToString.Trim <> "" Then ComboBox1规格.Items.Add(z.Trim)
                    Next
                Else
                    ComboBox1规格.Items.Add(sv)
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1型号管理_Click(sender As Object, e As EventArgs) Handles Button1型号管理.Click
        Try
            Dim f = New Form2_产品属性
            f.修改属性 = "型号"
            f.ShowDialog()

            ComboBox1型号.Items.Clear()
            Dim dt = 查询表("select * from 产品属性 where 属性='型号'")
            If dt.Rows.Count > 0 Then
                Dim sv = dt.Rows(0).Item("内容").ToString.Trim
                If sv.Contains("|") Then
                    For Each z As String In sv.Split("|")
                        If z.ToString.Trim <> "" Then ComboBox1型号.Items.Add(z.Trim)
                    Next
                Else
                    ComboBox1型号.Items.Add(sv)
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub Button1供应商管理_Click(sender As Object, e As EventArgs) Handles Button1供应商管理.Click
        Try
            Dim f = New Form2_产品属性
            f.修改属性 = "供应商"
            f.ShowDialog()

            ComboBox1供应商.Items.Clear()
            Dim dt = 查询表("select * from 产品属性 where 属性='供应商'")
            If dt.Rows.Count > 0 Then
                Dim sv = dt.Rows(0).Item("内容").ToString.Trim
                If sv.Contains("|") Then
                    For Each z As String In sv.Split("|")
                        If z.ToString.Trim <> "" Then ComboBox1供应商.Items.Add(z.Trim)
                    Next
                Else
                    ComboBox1供应商.Items.Add(sv)
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1批量导入产品_Click(sender As Object, e As EventArgs) Handles Button1批量导入产品.Click
        Try
            Dim f = New Form2_批量导入产品
            Dim z = f.ShowDialog
            ' The product list is reloaded only when the import dialog returns OK; cancelling
            ' leaves it unchanged.
            If z = DialogResult.OK Then
                读取产品(0, "")
            End If
        Catch ex As Exception
            错误处理(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Fires on every keystroke, so the search reruns per character; errors are reported instead of
    ''' escaping the event.
    ''' </summary>
    Private Sub TextBox1关键词_TextChanged(sender As Object, e As EventArgs) Handles TextBox1关键词.TextChanged
        Try
            监控搜索()
        Catch ex As Exception
            错误处理(ex)
        End Try

    End Sub


End Class
