''' <summary>
''' Form for adding or renaming a customer category stored in the All_Type table. On load, 读取客户分类
''' fills the parent combo with a "请选择" item of value 0 followed by the categories, and in edit mode
''' the parent whose value equals 父id is then chosen. Saving checks the name, then either updates
''' the row whose ID is held in the save button's Tag and closes, or inserts a new row, reloads the
''' combo and clears the name. Callers set 修改 and 父id before the form loads.
''' </summary>
Public Class 添加客户分类
    Public 修改 As Boolean = False
    Public 分类id As Integer = 0
    Public 父id As Integer = 0
    Private Sub Button1关闭窗口_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1关闭窗口.Click
        Me.Close()
    End Sub
#Region "保存修改"
    Private Sub Button1确定保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1确定保存.Click
        Try
            If Me.TextBox1分类名称.Text.Trim = "" Then
                MsgBox("请输入分类名称")
                Me.TextBox1分类名称.Focus()
                Exit Sub
            End If
            If 修改 = True Then
                ' Single quotes are doubled for SQL, so a name such as O'Neil is sent as O''Neil.
                SQL执行("UPDATE All_Type SET ClassName='" & Me.TextBox1分类名称.Text.Trim.Replace("'", "''") & "',SJid=" & CType(Me.ComboBox1所属分类.SelectedItem, 下拉项目).值 & " WHERE ID =" & Me.Button1确定保存.Tag)

                提示信息("修改成功")
                Me.Close()
            Else
                SQL执行("INSERT INTO All_Type (ClassName,SJid)VALUES('" & Me.TextBox1分类名称.Text.Trim.Replace("'", "''") & "'," & CType(Me.ComboBox1所属分类.SelectedItem, 下拉项目).值 & ")")

                ' The list is reloaded so the new category can be picked as a parent for the next
                ' entry.
                Call 读取客户分类()
                提示信息("保存成功")
                Me.TextBox1分类名称.Text = ""
            End If
        Catch ex As Exception
            错误处理(ex)
        End Try

    End Sub
#End Region
    Public Sub 读取客户分类()
        Try
            '加载分类
            Try
                Me.ComboBox1所属分类.Items.Clear()
                Me.ComboBox1所属分类.Items.Add(New 下拉项目("0", "请选择"))

                加载列表到控件(Me.ComboBox1所属分类, 0, "All_Type")
                ' The placeholder at index 0 has value 0, so a save without a chosen parent stores
                ' SJid=0.
                Me.ComboBox1所属分类.SelectedIndex = 0
            Catch ex As Exception
                错误处理(ex)
            End Try
        Catch ex As Exception

        End Try

    End Sub

    Private Sub 添加客户分类_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            设置窗体标题(Me.Handle, Me.Text)
            Call 读取客户分类()


            '当修改时
            If Me.修改 Then
                For i As Integer = 0 To Me.ComboBox1所属分类.Items.Count - 1
                    Dim 自己的ID As Integer = CInt(CType(Me.ComboBox1所属分类.Items(i), 下拉项目).值)
                    If 自己的ID = 父id Then
                        ' The item is chosen through its display text; if no value matches 父id,
                        ' the placeholder stays selected.
                        Me.ComboBox1所属分类.Text = CType(Me.ComboBox1所属分类.Items(i), 下拉项目).文字
                    End If
                Next
            End If
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub


End Class
