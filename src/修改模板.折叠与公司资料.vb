' Collapses or restores the form's right-hand panel by moving the splitter and swapping the toggle
' button's glyph, and loads company profile values from the first row of Kcxt into form fields.
' The toggle state lives in the button text itself, and the flag can suppress one toggle.
Partial Public Class 修改模板
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When True, the next 左边分割 call skips the splitter change and glyph swap but still repositions
    ''' the button, because the flag is cleared at the end.
    ''' </summary>
    Dim 是否缩小左分割 As Boolean
    Sub 左边分割()
        Try
            If 右边分割按钮.Text = "≡" Then
                If Me.是否缩小左分割 = False Then
                    ' A splitter distance equal to the form width pushes Panel2 out of view,
                    ' collapsing it.
                    Me.SplitContainer1.SplitterDistance = Me.Width                    '左边的距离
                    Me.右边分割按钮.Text = "»"
                End If
                右边分割按钮.Location = New Point(Me.SplitContainer1.Panel2.Left - 12, Me.SplitContainer1.Panel2.Height / 2 - 50)

            Else
                If Me.是否缩小左分割 = False Then
                    ' For example, a 1000-pixel form gives 650, leaving about 350 pixels for the
                    ' right panel.
                    Me.SplitContainer1.SplitterDistance = Me.Width - 350 '左边的距离
                    Me.右边分割按钮.Text = "≡"
                End If
                右边分割按钮.Location = New Point(Me.SplitContainer1.Panel2.Left - 12, Me.SplitContainer1.Panel2.Height / 2 - 50)
            End If
            Me.Refresh()
            Me.是否缩小左分割 = False

        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each field holds the column's text; DBNull columns become empty strings via ToString.
    ''' </summary>
    Dim 公司名称_ As Object
    Dim 公司简称_ As Object
    Dim 公司名称2_ As Object
    Dim 公司地址_ As Object
    Dim 公司电话1_ As Object
    Dim 公司电话2_ As Object
    Dim LOGO_ As Object
    Dim QQ图片_ As Object
    Dim 微信二维码_ As Object
    Dim 手机_ As Object
    Dim BMPLOGO_ As Object
    Dim 横格1框打印抬头_ As Object
    Dim 打印条码_ As Object
    Dim 加条码水印_ As Object
    Dim 联系人_ As Object
    Dim 公司QQ_ As Object

    Public Sub 读取公司资料()
        Try
            Dim 表 As DataTable = 查询表("select * from Kcxt")
            ' With no rows, the fields keep their previous values, which are Nothing before the
            ' first successful read.
            If 表.Rows.Count > 0 Then
                Me.公司名称_ = 表.Rows(0).Item("公司名称").ToString
                Me.公司简称_ = 表.Rows(0).Item("公司简称").ToString
                Me.公司名称2_ = 表.Rows(0).Item("公司名称2").ToString
                Me.公司地址_ = 表.Rows(0).Item("公司地址").ToString
                Me.公司电话1_ = 表.Rows(0).Item("公司电话1").ToString
                Dim 公司QQ As String = 表.Rows(0).Item("公司QQ").ToString
                公司QQ_ = 公司QQ
                Me.公司电话2_ = 表.Rows(0).Item("公司电话2").ToString

                Me.LOGO_ = 表.Rows(0).Item("LOGO").ToString
                Me.QQ图片_ = 表.Rows(0).Item("QQ图片").ToString
                Me.微信二维码_ = 表.Rows(0).Item("微信二维码").ToString
                Me.BMPLOGO_ = 表.Rows(0).Item("BMPLOGO").ToString
                Me.横格1框打印抬头_ = 表.Rows(0).Item("横格1框打印抬头").ToString
                Me.打印条码_ = 表.Rows(0).Item("打印条码").ToString
                Me.加条码水印_ = 表.Rows(0).Item("加条码水印").ToString
                Me.联系人_ = 表.Rows(0).Item("联系人").ToString
                Me.手机_ = 表.Rows(0).Item("手机").ToString
            End If
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub
End Class
