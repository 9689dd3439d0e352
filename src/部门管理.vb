''' <summary>
''' A form for keeping a department hierarchy in the bubenzhanghao table, where each row points to
''' its parent through 上级部门. 读取部门 reloads every row into two places: the parent-choice combo box and
''' a tree built recursively from parent 0. One button both adds and saves edits: its Tag is empty
''' in add mode and holds the department id in edit mode. The context-menu handlers read each tree
''' node's "id/parent" Tag to fill the edit fields or to delete.
''' </summary>
Public Class 部门管理
    ''' <summary>
    ''' Builds the nodes whose 上级部门 equals dsd, recursing into each before adding it. For example, a
    ''' row with id 5 and parent 0 becomes a top node, and rows with parent 5 become its children.
    ''' Rows whose parent chain never reaches 0 are not shown.
    ''' </summary>
    Private Sub 加载子部门(ByVal dsd As Integer, ByVal cids As TreeNodeCollection, ByVal dt_ As DataTable)
        Dim rowss() As DataRow
        rowss = dt_.Select("上级部门=" & dsd)
        Dim newnode As TreeNode = Nothing
        For Each rowss_ As DataRow In rowss
            newnode = New TreeNode
            newnode.Text = rowss_("部门名称").ToString
            ' The Tag, such as "5/0", is split on "/" later by the edit and delete handlers.
            newnode.Tag = rowss_("id").ToString & "/" & rowss_("上级部门").ToString

            '递归调用自身
            加载子部门(Convert.ToInt32(rowss_("id").ToString), newnode.Nodes, dt_)
            '将子部门节点加入集合
            cids.Add(newnode)
        Next
    End Sub
    Private Sub 部门管理_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            设置窗体标题(Me.Handle, Me.Text)
            读取部门()
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub
    Public Sub 读取部门()
        Try
            ComboBox1所属部门.Items.Clear()
            ' The value "0" saves a department as top-level, which matches the root that 加载子部门
            ' starts from.
            ComboBox1所属部门.Items.Add(New 下拉项目("0", "顶级权限"))
            ComboBox1所属部门.SelectedIndex = 0
        Catch ex As Exception
            错误处理(ex)
        End Try

        Try
            TreeView1部门列表.Nodes.Clear()
        Catch ex As Exception
            错误处理(ex)
        End Try
        Try
            ' Every row goes into the combo box, whatever its depth, so any department can be
            ' picked as a parent.
            Dim dt As DataTable = 查询表("select * from bubenzhanghao")
            For Each 行 As DataRow In dt.Rows
                ComboBox1所属部门.Items.Add(New 下拉项目(行("id").ToString, 行("部门名称").ToString))
            Next
            加载子部门(0, TreeView1部门列表.Nodes, dt)
            TreeView1部门列表.ExpandAll()
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub
    Private Sub Button1确定添加_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1确定添加.Click
        Try
            If TextBox1部门名称.Text.Trim = "" Then
                MsgBox("还没有填写部门名称！")
                TextBox1部门名称.Focus()
                Exit Sub
            Else
                ' An empty Tag means add mode; the edit menu puts the department id here.
                If Button1确定添加.Tag Is Nothing Then
                    SQL执行("insert into bubenzhanghao (部门名称,上级部门) values('" & TextBox1部门名称.Text.Trim.Replace("'", "''") & "','" & CType(ComboBox1所属部门.SelectedItem, 下拉项目).值 & "')")
                    提示信息("部门添加成功！")
                Else
                    SQL执行("update bubenzhanghao set 部门名称='" & TextBox1部门名称.Text.Trim.Replace("'", "''") & "',上级部门=" & CType(ComboBox1所属部门.SelectedItem, 下拉项目).值 & " where id=" & Button1确定添加.Tag)
                    ' Clearing the Tag and the caption returns the button to add mode.
                    Button1确定添加.Tag = Nothing
                    Button1确定添加.Text = "保存"
                    提示信息("部门修改完成！")
                End If
                ' Clears the name and reloads both lists so they show the saved change.
                TextBox1部门名称.Text = ""
                读取部门()
            End If
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Private Sub 修改分类ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改分类ToolStripMenuItem.Click
        Try
            TextBox1部门名称.Text = TreeView1部门列表.SelectedNode.Text
            ' ss(0) is the department id and ss(1) is its parent id.
            Dim ss() As String = TreeView1部门列表.SelectedNode.Tag.ToString.Split("/")
            Button1确定添加.Tag = ss(0)
            Button1确定添加.Text = "保存修改"
            For i As Integer = 0 To ComboBox1所属部门.Items.Count - 1
                Dim dt As Integer = CType(CType(ComboBox1所属部门.Items(i), 下拉项目).值, Integer)
                ' Shows the combo entry whose value equals the parent id, so a parent of 0 shows
                ' "顶级权限".
                If dt = ss(1) Then
                    ComboBox1所属部门.Text = CType(ComboBox1所属部门.Items(i), 下拉项目).文字
                End If
            Next
        Catch ex As Exception
            错误处理(ex)
        End Try

    End Sub

    Private Sub 删除分类ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除分类ToolStripMenuItem.Click
        Try
            Dim ids() As String = TreeView1部门列表.SelectedNode.Tag.ToString.Split("/")
            Dim idss As Integer = CType(ids(0), Integer)
            SQL执行("delete from bubenzhanghao where id=" & idss)
            ' Removing the node also takes its child nodes out of the tree view.
            TreeView1部门列表.SelectedNode.Remove()
            For i As Integer = 0 To ComboBox1所属部门.Items.Count - 1
                Dim dt As Integer = CType(CType(ComboBox1所属部门.Items(i), 下拉项目).值, Integer)
                ' Removes only the first combo entry with this id, then stops.
                If dt = ids(0) Then
                    ComboBox1所属部门.Items.RemoveAt(i)
                    Exit For
                End If
            Next
            提示信息("删除成功")
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

End Class
