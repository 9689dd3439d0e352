Partial Public Class 产品管理
    Inherits System.Windows.Forms.Form

    Private _当前页数 As Integer ' 当前页数
    Private _计算总页数 As Integer ' 总页数
    Private _每页行数 As Integer = 88
    Private _SQL参数 As Object() = {}
    Private _分类id As String
    Private _SQL查询条件 As String

    Public Sub 读取产品分类()
        Try
            Me.ComboBox1所属分类.Items.Clear()
        Catch ex As Exception
            错误处理(ex)
        End Try

        加载列表到控件(Me.ComboBox1所属分类, 0, P.DM(70802))

        Try
            Me.TreeView1产品分类.Nodes.Clear() '刷新之前清空
        Catch ex As Exception
            错误处理(ex)
        End Try
        Try
            Dim dt As DataTable = 查询表(P.DM(70814))

            添加分类子节点(0, Me.TreeView1产品分类.Nodes, dt)
            Me.TreeView1产品分类.ExpandAll()
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Private Sub 添加分类子节点(ByVal 上级id As Integer, ByVal 节点 As TreeNodeCollection, ByVal dt As DataTable)
        ' 根据上级id查找子节点
        Dim dArrayChildNodes As DataRow() = dt.Select(P.DM(70910) & CStr(上级id))
        ' 声明一个当前节点
        Dim cur As TreeNode = Nothing

        ' 遍历子节点
        For Each row As DataRow In dArrayChildNodes
            cur = New TreeNode()
            cur.Text = row(P.DM(70922)).ToString() ' 节点文本
            cur.Tag = row(P.DM(70938)).ToString() & P.DM(70946) & row(P.DM(70952)).ToString() ' 标签记录节点信息

            添加分类子节点(Convert.ToInt32(row(P.DM(70962)).ToString()), cur.Nodes, dt) ' 添加子节点

            ' 添加到上级节点
            节点.Add(cur)
        Next
    End Sub

    ''' <summary>
    ''' 0=获取所有产品,否则就是根据id获取
    ''' </summary>
    Public Sub 读取产品(ByVal 分类id As Integer, ByVal Sql As String, ByVal ParamArray 参数() As Object)
        Try
            Try
                Me.DataGridView1产品列表.Rows.Clear()
            Catch ex As Exception
                错误处理(ex)
            End Try

            Dim sqlx As String = P.DM(70970) & Sql

            Dim sdt As DataTable = 查询表(sqlx, 参数)
            Me._计算总页数 = sdt.Rows.Count \ Me._每页行数
            If sdt.Rows.Count > Me._每页行数 Then
                If sdt.Rows.Count Mod Me._每页行数 > 0 Then
                    Me._计算总页数 += 1
                End If
            End If

            If Me._当前页数 <= 0 Then
                Me._当前页数 = 1
            End If
            If Me._计算总页数 <= 0 Then
                Me._计算总页数 = 1
            End If
            Me.Label1页数统计.Text = CStr(Me._当前页数) & P.DM(71032) & CStr(Me._计算总页数) & P.DM(71038) & CStr(sdt.Rows.Count) & P.DM(71050)
            Dim s As String = ""
            Dim str As String = ""
            If 分类id > 0 Then
                str = P.DM(71060) & CStr(分类id)
            End If

            If Sql <> "" Then
                Sql = P.DM(71084) & Sql
            End If

            If Me._当前页数 > 1 Then
                s = P.DM(71098) & CStr(Me._每页行数 * (Me._当前页数 - 1)) & P.DM(71164) & str & P.DM(71222)
            End If
            Dim sql分页 As String = P.DM(71268) & CStr(Me._每页行数) & P.DM(71294) & s & str & Sql & P.DM(71440)

            Dim x As DataTable = 查询表(sql分页, 参数)
            If x.Rows.Count > 0 Then
                Dim i As Integer = 0
                For Each thisrow As DataRow In x.Rows
                    Dim ProductCategory As String = thisrow(P.DM(71486)).ToString().Trim()
                    Dim Code As String = thisrow(P.DM(71498)).ToString().Trim()
                    Dim Keywords As String = thisrow(P.DM(71506)).ToString().Trim()
                    Dim Weight As String = thisrow(P.DM(71514)).ToString().Trim()
                    Dim img As Image = Nothing
                    If IO.File.Exists(图片目录 & P.DM(71526)) Then
                        img = Image.FromFile(图片目录 & P.DM(71576))
                    End If
                    If thisrow(P.DM(71626)).ToString().Trim() <> "" AndAlso IO.File.Exists(图片目录 & P.DM(71638) & thisrow(P.DM(71670)).ToString().Trim()) Then
                        If img IsNot Nothing Then img.Dispose()
                        img = Image.FromFile(图片目录 & P.DM(71682) & thisrow(P.DM(71714)).ToString().Trim())
                    End If
                    Dim Colors As String = thisrow(P.DM(71726)).ToString().Trim()
                    Dim CostPrice As Double = Convert.ToDouble(thisrow(P.DM(71742)).ToString().Trim())
                    Dim SalePrice As String = thisrow(P.DM(71752)).ToString().Trim()
                    Dim PriceRange As String = thisrow(P.DM(71760)).ToString().Trim()
                    Dim IsUpdate As String = thisrow(P.DM(71772)).ToString().Trim()
                    Dim PackSpecification As String = thisrow(P.DM(71782)).ToString().Trim()
                    Dim Model As String = thisrow(P.DM(71790)).ToString().Trim()
                    Dim Supplier As String = thisrow(P.DM(71802)).ToString().Trim()
                    Dim Location As String = thisrow(P.DM(71810)).ToString().Trim()
                    Dim CurrencyID As Boolean = CBool(thisrow(P.DM(71818)).ToString().Trim())
                    Dim Remake As String = thisrow(P.DM(71830)).ToString().Trim()
                    Dim Inventory_Min As Double = Convert.ToDouble(thisrow(P.DM(71838)).ToString().Trim())
                    Dim Inventory_Max As Double = Convert.ToDouble(thisrow(P.DM(71850)).ToString().Trim())
                    Dim Unit As String = thisrow(P.DM(71862)).ToString().Trim()
                    Dim PrimeInventory As String = thisrow(P.DM(71870)).ToString().Trim()
                    Dim InventoryNow As String = thisrow(P.DM(71882)).ToString().Trim()
                    Dim Purchaser As String = thisrow(P.DM(71894)).ToString().Trim()
                    Dim GoodsType As String = thisrow(P.DM(71906)).ToString().Trim()
                    Dim ProjectType As String = thisrow(P.DM(71918)).ToString().Trim()
                    Dim FBarCode As String = thisrow(P.DM(71930)).ToString().Trim()
                    Dim Barcode As String = thisrow(P.DM(71942)).ToString().Trim()

                    i += 1
                    Me.DataGridView1产品列表.Rows.Add(i, Barcode, img, thisrow(P.DM(71954)).ToString(), Colors, PriceRange, Weight, Model, PackSpecification, Unit, SalePrice, Location, Supplier, Keywords, CostPrice, Inventory_Min, Inventory_Max, Remake, ProductCategory, Code, IsUpdate, CurrencyID, PrimeInventory, InventoryNow, Purchaser, GoodsType, ProjectType, FBarCode)
                Next
            End If

        Catch ex As Exception
            错误处理(ex)
        End Try

    End Sub

    Private Sub Button1头页_Click(ByVal 发送者 As Object, ByVal 事件 As EventArgs) Handles Button1头页.Click
        Try
            Me._当前页数 = 1
            读取产品(CInt(Me._分类id), Me._SQL查询条件, Me._SQL参数)
        Catch ex As Exception
            错误处理(ex)
        End Try

    End Sub

    Private Sub Button1上一页_Click(ByVal 发送者 As Object, ByVal 事件 As EventArgs) Handles Button1上一页.Click
        Try
            Me._当前页数 -= 1
            If Me._当前页数 < 1 Then
                Me._当前页数 = 1
            End If
            读取产品(CInt(Me._分类id), Me._SQL查询条件, Me._SQL参数)
        Catch ex As Exception
            错误处理(ex)
        End Try

    End Sub

    Private Sub Button1下一页_Click(ByVal 发送者 As Object, ByVal 事件 As EventArgs) Handles Button1下一页.Click

        Try
            Me._当前页数 += 1
            If Me._当前页数 > Me._计算总页数 Then
                Me._当前页数 = Me._计算总页数
            End If
            读取产品(CInt(Me._分类id), Me._SQL查询条件, Me._SQL参数)
        Catch ex As Exception
            错误处理(ex)
        End Try

    End Sub

    Private Sub Button1尾页_Click(ByVal 发送者 As Object, ByVal 事件 As EventArgs) Handles Button1尾页.Click
        Try
            Me._当前页数 = Me._计算总页数
            读取产品(CInt(Me._分类id), Me._SQL查询条件, Me._SQL参数)
        Catch ex As Exception
            错误处理(ex)
        End Try

    End Sub

    Private Sub Button1跳转_Click(ByVal 发送者 As Object, ByVal 事件 As EventArgs) Handles Button1跳转.Click
        Try
            Me._当前页数 = Math.Min(CInt(Me.TextBox1跳转.Text.Trim()), Me._计算总页数)
            读取产品(CInt(Me._分类id), Me._SQL查询条件, Me._SQL参数)
        Catch ex As Exception
            错误处理(ex)
        End Try

    End Sub

    Public Sub 读取产品属性()
        Try
            Try
                Me.ComboBox3产地.Items.Clear()
                Me.ComboBox1单位.Items.Clear()
                Me.ComboBox1供应商.Items.Clear()
                Me.ComboBox1规格.Items.Clear()
                Me.ComboBox2色泽.Items.Clear()
                Me.ComboBox1型号.Items.Clear()
            Catch ex As Exception
                错误处理(ex)
            End Try

            Dim dt As DataTable = 查询表(P.DM(71966))
            If dt.Rows.Count > 0 Then
                Dim i As Integer = 0
                Dim Location As String = dt.Rows(0)(P.DM(72066)).ToString().Trim()
                If Location.Contains(P.DM(72074)) Then
                    Dim products As String() = Location.Split("|"c)
                    For i = 0 To products.Length - 1
                        If products(i).ToString().Trim() <> "" Then
                            Me.ComboBox3产地.Items.Add(products(i).Trim())
                        End If
                    Next
                Else
                    Me.ComboBox3产地.Items.Add(Location)
                End If

                Dim 单位 As String = dt.Rows(0)(P.DM(72080)).ToString().Trim()
                If 单位.Contains(P.DM(72088)) Then
                    Dim products As String() = 单位.Split("|"c)
                    For i = 0 To products.Length - 1
                        If products(i).ToString().Trim() <> "" Then
                            Me.ComboBox1单位.Items.Add(products(i).Trim())
                        End If
                    Next
                Else
                    Me.ComboBox1单位.Items.Add(单位)
                End If

                Dim Supplier As String = dt.Rows(0)(P.DM(72094)).ToString().Trim()
                If Supplier.Contains(P.DM(72104)) Then
                    Dim products As String() = Supplier.Split("|"c)
                    For i = 0 To products.Length - 1
                        If products(i).ToString().Trim() <> "" Then
                            Me.ComboBox1供应商.Items.Add(products(i).Trim())
                        End If
                    Next
                Else
                    Me.ComboBox1供应商.Items.Add(Supplier)
                End If

                Dim PackSpecification As String = dt.Rows(0)(P.DM(72110)).ToString().Trim()
                If PackSpecification.Contains(P.DM(72118)) Then
                    Dim products As String() = PackSpecification.Split("|"c)
                    For i = 0 To products.Length - 1
                        If products(i).ToString().Trim() <> "" Then
                            Me.ComboBox1规格.Items.Add(products(i).Trim())
                        End If
                    Next
                Else
                    Me.ComboBox1规格.Items.Add(PackSpecification)
                End If

                Dim Colors As String = dt.Rows(0)(P.DM(72124)).ToString().Trim()
                If Colors.Contains(P.DM(72132)) Then
                    Dim products As String() = Colors.Split("|"c)
                    For i = 0 To products.Length - 1
                        If products(i).ToString().Trim() <> "" Then
                            Me.ComboBox2色泽.Items.Add(products(i).Trim())
                        End If
                    Next
                Else
                    Me.ComboBox2色泽.Items.Add(Colors)
                End If

                Dim Model As String = dt.Rows(0)(P.DM(72138)).ToString().Trim()
                If Model.Contains(P.DM(72146)) Then
                    Dim products As String() = Model.Split("|"c)
                    For i = 0 To products.Length - 1
                        If products(i).ToString().Trim() <> "" Then
                            Me.ComboBox1型号.Items.Add(products(i).Trim())
                        End If
                    Next
                Else
                    Me.ComboBox1型号.Items.Add(Model)
                End If
            End If
        Catch ex As Exception
            错误处理(ex)
        End Try

    End Sub
End Class
