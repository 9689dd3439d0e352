' Saves the product entered on the 产品管理 form, either as a new row of 产品表 or as an update of the
' row whose key is held in the confirm button's Tag. Every field is trimmed, blank numeric fields
' become "0", and each value goes through 转义SQL文本 before it is placed between quotes in the SQL
' text. After the product is written, the handler merges each attribute combo box's items and
' typed text into one list per attribute and stores these lists in 产品属性表. It then calls 读取产品属性, 重置
' and 读取产品 in that order, and any exception along the way goes to 错误处理.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class 产品管理
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the confirm button is clicked. The product name is the only required field, and a
    ''' blank name returns before any database call is made.
    ''' </summary>
    Private Sub Button1确定添加_Click(ByVal e As Object, ByVal w As EventArgs) Handles Button1确定添加.Click
        Try
            If TextBox1产品名称.Text.Trim() = "" Then
                MsgBox("产品名称不能为空！")
                TextBox1产品名称.Focus()
                Exit Sub
            End If
            Dim 包装方式 As String = TextBox1包装方式.Text.Trim()
            Dim by材质 As String = TextBox1材质.Text.Trim()
            Dim 产地 As String = ComboBox3产地.Text.Trim()
            Dim 产品名称 As String = TextBox1产品名称.Text.Trim()
            ' The picture path comes from the PictureBox Tag, which can be Nothing; 转义SQL文本 turns
            ' that into an empty string.
            Dim 产品图片 As String = PictureBox1产品图片.Tag
            Dim 成本价 As String = TextBox1成本价.Text.Trim()
            ' Cost, weight and both sale prices are stored as quoted text, so a blank entry is
            ' replaced by "0" rather than left empty.
            If 成本价 = "" Then
                成本价 = "0"
            End If
            Dim 单位 As String = ComboBox1单位.Text.Trim()
            Dim 所属分类 As String = "无分类"
            ' With no items, the category stays 无分类. Otherwise the selected item is cast to 下拉项目
            ' and its 文字 is read, so items present but none selected makes this line throw into
            ' the Catch block.
            If ComboBox1所属分类.Items.Count > 0 Then 所属分类 = CType(ComboBox1所属分类.SelectedItem, 下拉项目).文字
            Dim 供应商 As String = ComboBox1供应商.Text.Trim()
            Dim 规格 As String = ComboBox1规格.Text.Trim()
            Dim 拼音编码 As String = TextBox1拼音编码.Text.Trim()
            Dim 色泽 As String = ComboBox2色泽.Text.Trim()
            ' 是否系列 is never set to True in this method.
            Dim 是否系列 As Boolean = False
            Dim 条码 As String = TextBox1条码.Text.Trim()
            Dim 重量 As String = TextBox1重量.Text.Trim()
            If 重量.Trim() = "" Then 重量 = "0"
            Dim 销售价 As String = TextBox1销售价.Text.Trim()
            Dim 销售价2 As String = TextBox1销售价2.Text.Trim()
            If 销售价 = "" Then 销售价 = "0"
            If 销售价2 = "" Then 销售价2 = "0"
            Dim 型号 As String = ComboBox1型号.Text.Trim()
            Dim 自定义1 As String = TextBox1自定义1.Text.Trim()
            Dim 自定义2 As String = TextBox1自定义2.Text.Trim()
            Dim 自定义3 As String = TextBox1自定义3.Text.Trim()
            Dim 自定义4 As String = TextBox1自定义4.Text.Trim()
            Dim 自定义5 As String = TextBox1自定义5.Text.Trim()
            Dim 自定义6 As String = TextBox1自定义6.Text.Trim()

            包装方式 = 转义SQL文本(包装方式)
            ' Escaping runs after the blank-to-"0" defaults and before any SQL is built. For
            ' example, a value typed as it's becomes it''s.
            by材质 = 转义SQL文本(by材质)
            产地 = 转义SQL文本(产地)
            产品名称 = 转义SQL文本(产品名称)
            产品图片 = 转义SQL文本(产品图片)
            成本价 = 转义SQL文本(成本价)
            单位 = 转义SQL文本(单位)
            所属分类 = 转义SQL文本(所属分类)
            供应商 = 转义SQL文本(供应商)
            规格 = 转义SQL文本(规格)
            拼音编码 = 转义SQL文本(拼音编码)
            色泽 = 转义SQL文本(色泽)
            条码 = 转义SQL文本(条码)
            重量 = 转义SQL文本(重量)
            销售价 = 转义SQL文本(销售价)
            销售价2 = 转义SQL文本(销售价2)
            型号 = 转义SQL文本(型号)
            自定义1 = 转义SQL文本(自定义1)
            自定义2 = 转义SQL文本(自定义2)
            自定义3 = 转义SQL文本(自定义3)
            自定义4 = 转义SQL文本(自定义4)
            自定义5 = 转义SQL文本(自定义5)
            自定义6 = 转义SQL文本(自定义6)

            ' An empty or missing Tag means insert. Any other Tag value is taken as the 索引 of the
            ' row to update and is appended to the WHERE clause without quotes.
            Dim 索引 As String = Button1确定添加.Tag
            If 索引 Is Nothing OrElse 索引 = "" Then
                ' Assigning the Boolean to a String yields "False". On Mysql this is replaced by
                ' "1" or "0", while other database types receive the text "False" in the 是否系列
                ' column.
                Dim 系列值 As String = 是否系列
                If 数据库类型 = "Mysql" Then
                    If 是否系列 = True Then
                        系列值 = "1"
                    Else
                        系列值 = "0"
                    End If
                    SQL执行("insert into 产品表(材质,包装方式,产地,产品名称,产品图片,成本价,单位,所属分类,供应商,规格,拼音编码,色泽,是否系列,条码,销售价,销售价2,型号,自定义1,自定义2,自定义3,自定义4,自定义5,自定义6,重量) values('" & by材质 & "','" & 包装方式 & "','" & 产地 & "','" & 产品名称 & "','" & 产品图片 & "','" & 成本价 & "','" & 单位 & "','" & 所属分类 & "','" & 供应商 & "','" & 规格 & "','" & 拼音编码 & "','" & 色泽 & "','" & 系列值 & "','" & 条码 & "','" & 销售价 & "','" & 销售价2 & "','" & 型号 & "','" & 自定义1 & "','" & 自定义2 & "','" & 自定义3 & "','" & 自定义4 & "','" & 自定义5 & "','" & 自定义6 & "','" & 重量 & "')")
                Else
                    ' Uses the same column list and order as the Mysql insert; only the 是否系列 value
                    ' differs.
                    SQL执行("insert into 产品表(材质,包装方式,产地,产品名称,产品图片,成本价,单位,所属分类,供应商,规格,拼音编码,色泽,是否系列,条码,销售价,销售价2,型号,自定义1,自定义2,自定义3,自定义4,自定义5,自定义6,重量) values('" & by材质 & "','" & 包装方式 & "','" & 产地 & "','" & 产品名称 & "','" & 产品图片 & "','" & 成本价 & "','" & 单位 & "','" & 所属分类 & "','" & 供应商 & "','" & 规格 & "','" & 拼音编码 & "','" & 色泽 & "','" & 是否系列 & "','" & 条码 & "','" & 销售价 & "','" & 销售价2 & "','" & 型号 & "','" & 自定义1 & "','" & 自定义2 & "','" & 自定义3 & "','" & 自定义4 & "','" & 自定义5 & "','" & 自定义6 & "','" & 重量 & "')")

                End If

                记录操作目志("添加产品成功")

            Else
                ' Mirrors the insert branch: 形码 is "1" or "0" on Mysql and "False" otherwise.
                Dim 形码 As String = 是否系列
                If 数据库类型 = "Mysql" Then
                    If 是否系列 = True Then
                        形码 = "1"
                    Else
                        形码 = "0"
                    End If
                    SQL执行("update 产品表 set 材质='" & by材质 & "', 包装方式='" & 包装方式 & "', 产地='" & 产地 & "', 产品名称='" & 产品名称 & "', 产品图片='" & 产品图片 & "', 成本价='" & 成本价 & "', 单位='" & 单位 & "', 所属分类='" & 所属分类 & "', 供应商='" & 供应商 & "', 规格='" & 规格 & "', 拼音编码='" & 拼音编码 & "', 色泽='" & 色泽 & "', 是否系列='" & 形码 & "', 条码='" & 条码 & "', 销售价='" & 销售价 & "', 销售价2='" & 销售价2 & "', 型号='" & 型号 & "', 自定义1='" & 自定义1 & "',自定义2='" & 自定义2 & "',自定义3='" & 自定义3 & "',自定义4='" & 自定义4 & "',自定义5='" & 自定义5 & "',自定义6='" & 自定义6 & "',重量='" & 重量 & "' where 索引=" & 索引)
                Else

                    SQL执行("update 产品表 set 材质='" & by材质 & "', 包装方式='" & 包装方式 & "', 产地='" & 产地 & "', 产品名称='" & 产品名称 & "', 产品图片='" & 产品图片 & "', 成本价='" & 成本价 & "', 单位='" & 单位 & "', 所属分类='" & 所属分类 & "', 供应商='" & 供应商 & "', 规格='" & 规格 & "', 拼音编码='" & 拼音编码 & "', 色泽='" & 色泽 & "', 是否系列='" & 形码 & "', 条码='" & 条码 & "', 销售价='" & 销售价 & "', 销售价2='" & 销售价2 & "', 型号='" & 型号 & "', 自定义1='" & 自定义1 & "',自定义2='" & 自定义2 & "',自定义3='" & 自定义3 & "',自定义4='" & 自定义4 & "',自定义5='" & 自定义5 & "',自定义6='" & 自定义6 & "',重量='" & 重量 & "' where 索引=" & 索引)

                End If
                ' Clearing the Tag puts the form back in insert mode, so the next click adds a new
                ' product instead of updating this one again.
                Button1确定添加.Tag = ""
                索引 = ""

                记录操作目志("修改产品成功")
            End If
            ' Each list holds every combo box item, trimmed and followed by a full-width comma,
            ' plus the typed text when it is not blank and not already an item. For example, items
            ' 件 and 箱 with 盒 typed give 件，箱，盒，.
            Dim 产地S As String = ""
            Dim 单位S As String = ""
            Dim 供应商S As String = ""
            Dim 规格S As String = ""
            Dim 色泽S As String = ""
            Dim 型号S As String = ""
            ' With no items, the typed text is appended even when blank, which gives a list of
            ' just "，".
            If ComboBox3产地.Items.Count > 0 Then
                For ii As Integer = 0 To ComboBox3产地.Items.Count - 1
                    产地S = 产地S & ComboBox3产地.Items(ii).ToString().Trim() & "，"
                Next ii
                ' Contains compares the trimmed typed text against the items as they are stored;
                ' the items are trimmed only when they are written into the list.
                If ComboBox3产地.Items.Contains(ComboBox3产地.Text.Trim()) = False And ComboBox3产地.Text.Trim <> "" Then
                    产地S = 产地S & ComboBox3产地.Text.Trim() & "，"
                End If
            Else
                产地S = 产地S & ComboBox3产地.Text.Trim() & "，"
            End If

            If ComboBox1单位.Items.Count > 0 Then
                For ii As Integer = 0 To ComboBox1单位.Items.Count - 1
                    单位S = 单位S & ComboBox1单位.Items(ii).ToString().Trim() & "，"
                Next ii
                If ComboBox1单位.Items.Contains(ComboBox1单位.Text.Trim()) = False And ComboBox1单位.Text.Trim <> "" Then
                    单位S = 单位S & ComboBox1单位.Text.Trim() & "，"
                End If
            Else
                单位S = 单位S & ComboBox1单位.Text.Trim() & "，"
            End If

            If ComboBox1供应商.Items.Count > 0 Then
                For ii As Integer = 0 To ComboBox1供应商.Items.Count - 1
                    供应商S = 供应商S & ComboBox1供应商.Items(ii).ToString().Trim() & "，"
                Next ii
                If ComboBox1供应商.Items.Contains(ComboBox1供应商.Text.Trim()) = False And ComboBox1供应商.Text.Trim <> "" Then
                    供应商S = 供应商S & ComboBox1供应商.Text.Trim() & "，"
                End If
            Else
                供应商S = 供应商S & ComboBox1供应商.Text.Trim() & "，"
            End If


            If ComboBox1规格.Items.Count > 0 Then
                For ii As Integer = 0 To ComboBox1规格.Items.Count - 1
                    规格S = 规格S & ComboBox1规格.Items(ii).ToString().Trim() & "，"
                Next ii
                If ComboBox1规格.Items.Contains(ComboBox1规格.Text.Trim()) = False And ComboBox1规格.Text.Trim <> "" Then
                    规格S = 规格S & ComboBox1规格.Text.Trim() & "，"
                End If
            Else
                规格S = 规格S & ComboBox1规格.Text.Trim() & "，"
            End If

            If ComboBox2色泽.Items.Count > 0 Then
                For ii As Integer = 0 To ComboBox2色泽.Items.Count - 1
                    色泽S = 色泽S & ComboBox2色泽.Items(ii).ToString().Trim() & "，"
                Next ii
                If ComboBox2色泽.Items.Contains(ComboBox2色泽.Text.Trim()) = False And ComboBox2色泽.Text.Trim <> "" Then
                    色泽S = 色泽S & ComboBox2色泽.Text.Trim() & "，"
                End If
            Else
                色泽S = 色泽S & ComboBox2色泽.Text.Trim() & "，"
            End If

            If ComboBox1型号.Items.Count > 0 Then
                For ii As Integer = 0 To ComboBox1型号.Items.Count - 1
                    型号S = 型号S & ComboBox1型号.Items(ii).ToString().Trim() & "，"
                Next ii
                If ComboBox1型号.Items.Contains(ComboBox1型号.Text.Trim()) = False And ComboBox1型号.Text.Trim <> "" Then
                    型号S = 型号S & ComboBox1型号.Text.Trim() & "，"
                End If
            Else
                型号S = 型号S & ComboBox1型号.Text.Trim() & "，"
            End If

            产地S = 转义SQL文本(产地S)
            单位S = 转义SQL文本(单位S)
            供应商S = 转义SQL文本(供应商S)
            规格S = 转义SQL文本(规格S)
            色泽S = 转义SQL文本(色泽S)
            型号S = 转义SQL文本(型号S)

            ' The lists are escaped only after they are built, so the membership checks above
            ' compare the unescaped combo box text.
            Dim dd As DataTable
            dd = 查询表("select * from 产品属性表")
            ' 产品属性表 is treated as holding one row. The update has no WHERE clause and applies to
            ' every existing row, and the insert runs only when the table is empty.
            If dd.Rows.Count > 0 Then
                ' Trim removes whitespace only, so the trailing full-width comma stays in each
                ' stored list.
                SQL执行("update 产品属性表 set 产地='" & 产地S.Trim() & "',单位='" & 单位S.Trim() & "',供应商='" & 供应商S.Trim() & "',规格='" & 规格S.Trim() & "',色泽='" & 色泽S.Trim() & "',型号='" & 型号S.Trim() & "'")
            Else
                SQL执行("insert into 产品属性表(产地,单位,供应商,规格,色泽,型号) values('" & 产地S.Trim() & "','" & 单位S.Trim() & "','" & 供应商S.Trim() & "','" & 规格S.Trim() & "','" & 色泽S.Trim() & "','" & 型号S.Trim() & "')")
            End If
            读取产品属性()
            重置()
            读取产品(0, "")
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prepares a value for a single-quoted SQL literal: Nothing becomes "", on Mysql each
    ''' backslash is doubled, and every single quote is doubled. For example, a\b's becomes a\\b''s
    ''' on Mysql and a\b''s elsewhere.
    ''' </summary>
    Private Function 转义SQL文本(ByVal 值 As String) As String
        If 值 Is Nothing Then Return ""
        If 数据库类型 = "Mysql" Then 值 = 值.Replace("\", "\\")
        Return 值.Replace("'", "''")
    End Function


End Class
