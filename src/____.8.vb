Imports 振剑发货单打印软件.aKgGOjrHJn4GPVZQQT.uZfP4nJvw0ubuiDC10
Imports 振剑发货单打印软件.ESSnSOWUUumPHmBPMY
Imports 振剑发货单打印软件.IpZ1rabyoe9gmZxJja

Partial Public Class 客户管理
    Inherits System.Windows.Forms.Form


    Public Sub 读取客户(ByVal 分类id As Integer, ByVal sql As String)
        Try

        Try
            DataGridView1客户列表.DataSource = Nothing
        Catch ex As Exception

        End Try

        Dim where As String = ""
        If 分类id > 0 Then where = fYu9Z4pImAiesXcCVE.o44dmqrmX(94820) & 分类id
        If sql <> "" Then sql = fYu9Z4pImAiesXcCVE.o44dmqrmX(94844) & sql


        Dim dt As DataTable = kGbAjINdxUpl8Cqnsx.Tg02oaWZm(fYu9Z4pImAiesXcCVE.o44dmqrmX(94858) & where & sql & fYu9Z4pImAiesXcCVE.o44dmqrmX(95144))
        If dt.Rows.Count > 0 Then

            Column1QQ.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95190)
            Column1备注.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95202)
            Column1传真.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95210)
            Column1地址.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95218)
            Column1电话.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95226)
            Column1法人代表.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95234)
            Column1公司类型.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95246)
            Column1开户名称.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95258)
            Column1开户银行.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95270)
            Column1客户编号.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95282)
            Column1客户名称.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95294)
            Column1联系人.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95306)
            Column1拼音编码.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95316)
            Column1手机.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95324)
            Column1所属类别.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95336)
            Column1网站.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95352)
            Column1业务员.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95360)
            Column1银行帐号.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95370)
            Column1邮箱.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95382)
            Column1注册资金.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95396)
            Column1自定义1.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95408)
            Column1自定义2.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95420)
            Column1自定义3.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95432)
            Column1自定义4.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95444)
            Column1自定义5.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95456)
            Column1自定义6.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95468)
            Column1所属类别id.DataPropertyName = fYu9Z4pImAiesXcCVE.o44dmqrmX(95480)
            DataGridView1客户列表.DataSource = dt

        End If


        Catch ex As Exception
            Xcc3DDivN(ex)
        End Try


    End Sub

    Private Sub Button1添加分类_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1添加分类.Click
        Try
            Dim f As New 添加客户分类()
            f.ShowDialog()

            读取客户分类()
            ComboBox1所属分类.Items.Clear()
            favCIGVd0(ComboBox1所属分类, 0, fYu9Z4pImAiesXcCVE.o44dmqrmX(95492))
        Catch ex As Exception
            Xcc3DDivN(ex)
        End Try
    End Sub

    Public Sub 读取客户分类()
        Try
            TreeView1客户分类.Nodes.Clear()
        Catch ex As Exception
            Xcc3DDivN(ex)
        End Try

        Try
            Dim dt As DataTable = kGbAjINdxUpl8Cqnsx.Tg02oaWZm(fYu9Z4pImAiesXcCVE.o44dmqrmX(95504))
            加载分类节点(0, TreeView1客户分类.Nodes, dt)
            TreeView1客户分类.ExpandAll()
        Catch ex As Exception
            Xcc3DDivN(ex)
        End Try
    End Sub


    Private Sub 客户管理_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            DataGridView1客户列表.AutoGenerateColumns = False
            ComboBox1公司类型.SelectedIndex = 0
            读取客户分类()
            favCIGVd0(ComboBox1所属分类, 0, fYu9Z4pImAiesXcCVE.o44dmqrmX(95600))

            Dim dt As DataTable = kGbAjINdxUpl8Cqnsx.Tg02oaWZm(fYu9Z4pImAiesXcCVE.o44dmqrmX(95612))
            If dt.Rows.Count > 0 Then

                For Each dr As DataRow In dt.Rows

                    ComboBox1所属业务员.Items.Add(New u5NOaQtV9RP6NXpQMN(dr(fYu9Z4pImAiesXcCVE.o44dmqrmX(95684)).ToString, dr(fYu9Z4pImAiesXcCVE.o44dmqrmX(95694)).ToString))
                Next
                ComboBox1所属业务员.SelectedIndex = 0
            End If

            Try
                读取客户(0, "")
            Catch ex As Exception
                Xcc3DDivN(ex)
            End Try


            Button1关闭添加客户_Click(Nothing, Nothing)

            Try
                If fw(fYu9Z4pImAiesXcCVE.o44dmqrmX(95702), fYu9Z4pImAiesXcCVE.o44dmqrmX(95718), "", FSr51UUrE).ToString() <> "" Then
                    CheckBox1包含子分类.Checked = CBool(fw(fYu9Z4pImAiesXcCVE.o44dmqrmX(95758), fYu9Z4pImAiesXcCVE.o44dmqrmX(95774), "", FSr51UUrE).ToString)
                End If

            Catch ex As Exception

            End Try


            Me.Refresh()

        Catch ex As Exception
            Xcc3DDivN(ex)
        End Try

    End Sub

    Private Sub 加载分类节点(ByVal id As Integer, ByVal tn As TreeNodeCollection, ByVal dt As DataTable)
        Dim dr() As DataRow = dt.Select(fYu9Z4pImAiesXcCVE.o44dmqrmX(95814) & id)
        Dim node As TreeNode = Nothing
        For Each row As DataRow In dr
            node = New TreeNode()
            node.Text = row(fYu9Z4pImAiesXcCVE.o44dmqrmX(95826)).ToString
            node.Tag = row(fYu9Z4pImAiesXcCVE.o44dmqrmX(95842)).ToString & fYu9Z4pImAiesXcCVE.o44dmqrmX(95850) & row(fYu9Z4pImAiesXcCVE.o44dmqrmX(95856)).ToString
            加载分类节点(Convert.ToInt32(row(fYu9Z4pImAiesXcCVE.o44dmqrmX(95866)).ToString), node.Nodes, dt)
            tn.Add(node)
        Next
    End Sub


    Private Sub Button1关闭添加客户_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1关闭添加客户.Click
        Try

            关闭显示添加客户(False)

        Catch ex As Exception
            Xcc3DDivN(ex)
        End Try
    End Sub

    Public Sub 关闭显示添加客户(ByVal ok As Boolean)
        Try
            GroupBox1添加客户.Visible = ok
            If ok Then
                Button1关闭添加客户.Visible = True
                Button1显示添加客户.Visible = False
                GroupBox1客户列表.Top += GroupBox1添加客户.Height
                GroupBox1客户列表.Height -= GroupBox1添加客户.Height
            Else
                Button1关闭添加客户.Visible = False
                Button1显示添加客户.Visible = True
                GroupBox1客户列表.Top -= GroupBox1添加客户.Height
                GroupBox1客户列表.Height += GroupBox1添加客户.Height
            End If
        Catch ex As Exception
            Xcc3DDivN(ex)
        End Try
    End Sub


End Class
