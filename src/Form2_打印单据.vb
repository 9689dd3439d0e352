' Previews and prints an order document through a Grid++ report template, filling it from values
' the caller puts in the public fields before the form loads. On Load the form reads one company
' profile row, loads the template from 模板地址, points the template's detail grid at the database and
' passes 订单ID as a report parameter. It then writes each header value into the template control of
' the matching name, skipping names the template lacks, and hands the report to the preview
' viewer. The print button prints that same report object, and the design button opens the
' template editor on the same path.
Imports grproLib

Public Class Form2_打印单据
    Public 模板地址 As String = ""
    Public sql语句 As String = ""
    Public 订单ID As Integer = 0
    ''' <summary>
    ''' Shared by Load, which loads and fills it, and Button1打印单据_Click, which prints it, so the
    ''' printout carries exactly the values set during Load.
    ''' </summary>
    Dim report As New GridppReport
    ''' <summary>
    ''' New Date() is DateTime.MinValue, so a caller that never sets 送货日期 or 制表日期 gets that minimum
    ''' date formatted into the report.
    ''' </summary>
    Public 送货日期 As Date = New Date()
    Public 制表日期 As New Date()
    Public 单号 As String = ""
    Public 收货地址 As String = ""
    Public 收货人 As String = ""
    Public 电话 As String = ""
    Public 客户id As String = ""
    Public 客户编码 As String = ""
    Public 客户名称 As String = ""
    Public 联系人 As String = ""
    Public 手机 As String = ""
    Public 传真 As String = ""
    Public 业务员 As String = ""
    Public 合同编号 As String = ""
    Public 结账方式 As String = ""
    Public 送货车 As String = ""
    Public 备注 As String = ""
    Public 备注1 As String = ""
    Public 备注2 As String = ""
    Public 备注3 As String = ""
    Public 备注4 As String = ""
    Public 备注5 As String = ""
    Public 备注6 As String = ""
    Public 制表人 As String = ""
    Public 订单状态 As String = ""
    Public 统计数量 As String = ""
    Public 统计总额 As String = ""
    Public 运费 As String = ""
    Public 优惠 As String = ""
    Public 优惠后总额 As String = ""
    ''' <summary>
    ''' Filled only by 读取公司资料 and typed Object; each field stays Nothing when no profile row is
    ''' found or when the read fails before reaching it.
    ''' </summary>
    Dim 公司名称 As Object
    Dim 公司业务员 As Object
    Dim 公司传真 As Object
    Dim 公司电子邮箱 As Object
    Dim 公司地址 As Object
    Dim 公司邮政编码 As Object
    Dim 公司电话 As Object
    Dim 公司建行账号 As Object
    Dim 公司工行账号 As Object
    Dim 公司司法账号 As Object
    Dim 公司农行账号 As Object
    Dim 公司网址 As Object
    Dim 公司留言电话 As Object
    Dim 公司联系人 As Object
    Dim 公司联系手机 As Object
    Dim 图片地址 As Object
    ''' <summary>
    ''' Reads the profile row with ID=1 and copies columns into the company fields. Each value goes
    ''' through ToString, so a database null becomes an empty string, not DBNull. The pairing is
    ''' fixed by column, not by field name; for example 公司网址 takes BankNo1 and 公司联系手机 takes Content.
    ''' </summary>
    Public Sub 读取公司资料()
        Try
            Dim 公司资料表 As DataTable

            公司资料表 = 查询表("select top 1* from SystemSetting where ID=1")
            ' An empty result leaves every company field at Nothing rather than raising an error.
            If 公司资料表.Rows.Count > 0 Then
                公司名称 = 公司资料表.Rows(0).Item("CompanyName").ToString
                公司业务员 = 公司资料表.Rows(0).Item("BusinessMan").ToString
                公司传真 = 公司资料表.Rows(0).Item("CompanyTel1").ToString
                公司电子邮箱 = 公司资料表.Rows(0).Item("Email").ToString
                公司地址 = 公司资料表.Rows(0).Item("Address").ToString
                Dim 图片地址s As String
                图片地址s = 公司资料表.Rows(0).Item("ImageAddress").ToString
                图片地址 = 图片地址s
                公司邮政编码 = 公司资料表.Rows(0).Item("ZipCode").ToString
                公司电话 = 公司资料表.Rows(0).Item("CompanyTel").ToString
                公司建行账号 = 公司资料表.Rows(0).Item("CompanyTel2").ToString
                公司工行账号 = 公司资料表.Rows(0).Item("Bank1").ToString
                公司农行账号 = 公司资料表.Rows(0).Item("Bank3").ToString
                公司网址 = 公司资料表.Rows(0).Item("BankNo1").ToString
                公司留言电话 = 公司资料表.Rows(0).Item("BankNo2").ToString
                公司联系人 = 公司资料表.Rows(0).Item("BankNo3").ToString
                公司联系手机 = 公司资料表.Rows(0).Item("Content").ToString
                公司司法账号 = 公司资料表.Rows(0).Item("Bank2").ToString
            End If


        Catch ex As Exception
            ' The error is logged and swallowed, so fields assigned before the failing column keep
            ' their values and the rest stay Nothing.
            WriteErrorLog(ex)
        End Try
    End Sub
    Private Sub Form2_打印单据_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A failure reading company data never stops the form from loading the template and
            ' filling the order fields.
            Try
                读取公司资料()
            Catch ex As Exception
                WriteErrorLog(ex)
            End Try
            ' Must run before any ControlByName or ParameterByName call, because those look up
            ' objects defined by the loaded template.
            report.LoadFromFile(模板地址)
            ' Only templates with a detail grid get a connection string; the grid's recordset
            ' reads its rows itself through this connection, and the form passes no rows in.
            If report.DetailGrid IsNot Nothing Then
                If 数据库类型 = "sqlserver" Then
                    ' Builds an OLE DB SQL Server string from PublicClass settings, with 附加连接参数
                    ' appended and followed by a semicolon; when 附加连接参数 is empty the string ends
                    ' in ";;".
                    report.DetailGrid.Recordset.ConnectionString = "provider=sqloledb.1;server=" & PublicClass.服务器数据源 & ";database=" & PublicClass.SQLServer数据库名称 & ";uid=" & PublicClass.用户名 & ";pwd=" & PublicClass.密码 & ";" & PublicClass.附加连接参数 & ";"
                Else
                    report.DetailGrid.Recordset.ConnectionString = 连接字符串()
                End If
            End If
            ' Sets the template's 订单ID parameter when the template defines it; the value is 0 if
            ' the caller never set 订单ID.
            If report.ParameterByName("订单ID") IsNot Nothing Then
                report.ParameterByName("订单ID").AsInteger = 订单ID
            End If

            ' Each lookup is guarded so a template may contain any subset of these controls. Names
            ' match exactly, including the trailing ">", so "公司电话" and "公司电话>" are separate
            ' controls and both receive the same value.
            If report.ControlByName("公司电话") IsNot Nothing Then
                report.ControlByName("公司电话").AsMemoBox.Text = 公司电话
            End If
            If report.ControlByName("公司电话>") IsNot Nothing Then
                report.ControlByName("公司电话>").AsMemoBox.Text = 公司电话
            End If
            If report.ControlByName("公司传真>") IsNot Nothing Then
                report.ControlByName("公司传真>").AsMemoBox.Text = 公司传真
            End If
            If report.ControlByName("公司电子邮箱>") IsNot Nothing Then
                report.ControlByName("公司电子邮箱>").AsMemoBox.Text = 公司电子邮箱
            End If
            If report.ControlByName("公司业务员>") IsNot Nothing Then
                report.ControlByName("公司业务员>").AsMemoBox.Text = 公司业务员
            End If
            If report.ControlByName("公司名称>") IsNot Nothing Then
                report.ControlByName("公司名称>").AsMemoBox.Text = 公司名称
            End If
            If report.ControlByName("公司地址>") IsNot Nothing Then
                report.ControlByName("公司地址>").AsMemoBox.Text = 公司地址
            End If
            If report.ControlByName("公司邮政编码>") IsNot Nothing Then
                report.ControlByName("公司邮政编码>").AsMemoBox.Text = 公司邮政编码
            End If
            ' A few fields also have a variant without ">", filled the same way as their ">"
            ' counterparts.
            If report.ControlByName("公司电子邮箱") IsNot Nothing Then
                report.ControlByName("公司电子邮箱").AsMemoBox.Text = 公司电子邮箱
            End If
            If report.ControlByName("公司业务员") IsNot Nothing Then
                report.ControlByName("公司业务员").AsMemoBox.Text = 公司业务员
            End If
            If report.ControlByName("公司邮政编码") IsNot Nothing Then
                report.ControlByName("公司邮政编码").AsMemoBox.Text = 公司邮政编码
            End If
            If report.ControlByName("公司建行账号>") IsNot Nothing Then
                report.ControlByName("公司建行账号>").AsMemoBox.Text = 公司建行账号
            End If
            If report.ControlByName("公司工行账号>") IsNot Nothing Then
                report.ControlByName("公司工行账号>").AsMemoBox.Text = 公司工行账号
            End If
            If report.ControlByName("公司司法账号>") IsNot Nothing Then
                report.ControlByName("公司司法账号>").AsMemoBox.Text = 公司司法账号
            End If
            If report.ControlByName("公司农行账号>") IsNot Nothing Then
                report.ControlByName("公司农行账号>").AsMemoBox.Text = 公司农行账号
            End If
            If report.ControlByName("公司网址>") IsNot Nothing Then
                report.ControlByName("公司网址>").AsMemoBox.Text = 公司网址
            End If
            If report.ControlByName("公司留言电话>") IsNot Nothing Then
                report.ControlByName("公司留言电话>").AsMemoBox.Text = 公司留言电话
            End If
            If report.ControlByName("公司联系人>") IsNot Nothing Then
                report.ControlByName("公司联系人>").AsMemoBox.Text = 公司联系人
            End If
            If report.ControlByName("公司联系手机>") IsNot Nothing Then
                report.ControlByName("公司联系手机>").AsMemoBox.Text = 公司联系手机
            End If
            If report.ControlByName("公司图片>") IsNot Nothing Then
                ' The logo is in the Temp folder, where 公司资料 copies it. When 图片地址 is empty the
                ' path ends at that folder itself.
                report.ControlByName("公司图片>").AsPictureBox.ImageFile = AppPath & "\Temp\" & 图片地址
            End If
            ' Totals and counts are caller-supplied strings and are written unchanged; no
            ' arithmetic happens here.
            If report.ControlByName("优惠后总额>") IsNot Nothing Then
                report.ControlByName("优惠后总额>").AsMemoBox.Text = 优惠后总额
            End If
            If report.ControlByName("优惠>") IsNot Nothing Then
                report.ControlByName("优惠>").AsMemoBox.Text = 优惠
            End If
            If report.ControlByName("运费>") IsNot Nothing Then
                report.ControlByName("运费>").AsMemoBox.Text = 运费
            End If
            If report.ControlByName("统计总额>") IsNot Nothing Then
                report.ControlByName("统计总额>").AsMemoBox.Text = 统计总额
            End If
            If report.ControlByName("统计数量>") IsNot Nothing Then
                report.ControlByName("统计数量>").AsMemoBox.Text = 统计数量
            End If
            If report.ControlByName("订单状态>") IsNot Nothing Then
                report.ControlByName("订单状态>").AsMemoBox.Text = 订单状态
            End If
            If report.ControlByName("制表人>") IsNot Nothing Then
                report.ControlByName("制表人>").AsMemoBox.Text = 制表人
            End If
            If report.ControlByName("制表日期>") IsNot Nothing Then
                ' Formatted with the fixed pattern yyyy-MM-dd, so the text is a four-digit year
                ' and zero-padded month and day whatever the machine's culture.
                report.ControlByName("制表日期>").AsMemoBox.Text = 制表日期.ToString("yyyy-MM-dd")
            End If
            ' The 财务备注1> to 财务备注6> controls take 备注1 to 备注6, while the plain 备注 field goes to the
            ' control named 备注 without ">".
            If report.ControlByName("财务备注1>") IsNot Nothing Then
                report.ControlByName("财务备注1>").AsMemoBox.Text = 备注1
            End If
            If report.ControlByName("财务备注2>") IsNot Nothing Then
                report.ControlByName("财务备注2>").AsMemoBox.Text = 备注2
            End If
            If report.ControlByName("财务备注3>") IsNot Nothing Then
                report.ControlByName("财务备注3>").AsMemoBox.Text = 备注3
            End If
            If report.ControlByName("财务备注4>") IsNot Nothing Then
                report.ControlByName("财务备注4>").AsMemoBox.Text = 备注4
            End If
            If report.ControlByName("财务备注5>") IsNot Nothing Then
                report.ControlByName("财务备注5>").AsMemoBox.Text = 备注5
            End If
            If report.ControlByName("财务备注6>") IsNot Nothing Then
                report.ControlByName("财务备注6>").AsMemoBox.Text = 备注6
            End If
            If report.ControlByName("备注") IsNot Nothing Then
                report.ControlByName("备注").AsMemoBox.Text = 备注
            End If
            If report.ControlByName("送货车>") IsNot Nothing Then
                report.ControlByName("送货车>").AsMemoBox.Text = 送货车
            End If
            If report.ControlByName("结账方式>") IsNot Nothing Then
                report.ControlByName("结账方式>").AsMemoBox.Text = 结账方式
            End If
            If report.ControlByName("合同编号>") IsNot Nothing Then
                report.ControlByName("合同编号>").AsMemoBox.Text = 合同编号
            End If
            If report.ControlByName("业务员>") IsNot Nothing Then
                report.ControlByName("业务员>").AsMemoBox.Text = 业务员
            End If
            If report.ControlByName("传真>") IsNot Nothing Then
                report.ControlByName("传真>").AsMemoBox.Text = 传真
            End If
            If report.ControlByName("手机>") IsNot Nothing Then
                report.ControlByName("手机>").AsMemoBox.Text = 手机
            End If
            If report.ControlByName("联系人>") IsNot Nothing Then
                report.ControlByName("联系人>").AsMemoBox.Text = 联系人
            End If
            If report.ControlByName("客户名称>") IsNot Nothing Then
                report.ControlByName("客户名称>").AsMemoBox.Text = 客户名称
            End If
            If report.ControlByName("客户编码>") IsNot Nothing Then
                report.ControlByName("客户编码>").AsMemoBox.Text = 客户编码
            End If
            If report.ControlByName("送货日期>") IsNot Nothing Then
                report.ControlByName("送货日期>").AsMemoBox.Text = 送货日期.ToString("yyyy-MM-dd")
            End If
            If report.ControlByName("单号>") IsNot Nothing Then
                report.ControlByName("单号>").AsMemoBox.Text = 单号
            End If

            If report.ControlByName("收货地址>") IsNot Nothing Then
                report.ControlByName("收货地址>").AsMemoBox.Text = 收货地址
            End If

            If report.ControlByName("收货地址>") IsNot Nothing Then
                report.ControlByName("收货地址>").AsMemoBox.Text = 收货地址
            End If

            If report.ControlByName("收货人>") IsNot Nothing Then
                report.ControlByName("收货人>").AsMemoBox.Text = 收货人
            End If
            If report.ControlByName("电话>") IsNot Nothing Then
                report.ControlByName("电话>").AsMemoBox.Text = 电话
            End If

            If report.ControlByName("客户id>") IsNot Nothing Then
                report.ControlByName("客户id>").AsMemoBox.Text = 客户id
            End If
            ' Assigned only after every parameter and control has been filled, so the preview that
            ' Start renders shows those values.
            Me.AxGRPrintViewer1.Report = report
            Me.AxGRPrintViewer1.Start()
            '去掉工具条
            Me.AxGRPrintViewer1.ShowToolbar = False

        Catch ex As Exception
            ' Any failure while loading the template or filling controls is logged and not
            ' rethrown, so the form still opens.
            WriteErrorLog(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the template designer modally on the same template path. The report held by this form
    ''' is not reloaded after the dialog closes, so the current preview keeps the template as it was
    ''' at Load.
    ''' </summary>
    Private Sub Button1设计模板_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1设计模板.Click
        Try
            Dim frm As New Form2_设计模板
            frm.模板地址 = 模板地址
            frm.ShowDialog()
        Catch ex As Exception
            WriteErrorLog(ex)
        End Try

    End Sub

    Private Sub Button1打印单据_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1打印单据.Click
        Try
            ' Prints the report instance configured during Load, including the order parameter and
            ' every header value written there.
            report.Print(True)
        Catch ex As Exception
            ' Print errors are logged and the form stays open.
            WriteErrorLog(ex)
        End Try

    End Sub

End Class
