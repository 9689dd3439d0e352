<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class 产品管理
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is always disposed, even when disposing the
        ' component container throws.
        Try
            ' When disposing is False the call comes from the finalizer, so managed components are
            ' left alone and only the base class cleans up. The Nothing check covers a form whose
            ' container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Page numbering starts at 1, not 0. Any offset computed from this value has to subtract one
    ''' first: page 2 starts after the first 88 rows.
    ''' </summary>
    Dim 记录页数 As Integer = 1
    Dim 总页数 As Integer = 0	'这个变量要放在公共变量区，因为很多过程都需要访问它的值
    ''' <summary>
    ''' With 88 rows per page, 200 products fill three pages of 88, 88 and 24 rows. Changing this
    ''' value changes how many pages there are and which rows each page number covers.
    ''' </summary>
    Dim 分页数 As Integer = 88	'每页88条数
    ''' <summary>
    ''' Kept as a form-level field so the value survives between event handlers. Paging and search
    ''' code can read the category last chosen without being passed it.
    ''' </summary>
    Dim 当前分类 As String = ""
    ''' <summary>
    ''' Kept at form level for the same reason as the category. It keeps its value until some code
    ''' assigns it again.
    ''' </summary>
    Dim 搜索关键词 As String = ""

    ''' <summary>
    ''' The field initializers above run before this constructor body and before
    ''' InitializeComponent, so they must not refer to any control. Every control field is still
    ''' Nothing at that point.
    ''' </summary>
    Public Sub New()

        '此调用是设计器所必需的。
        InitializeComponent()
        '在 InitializeComponent() 调用之后添加任何初始化。
    End Sub
End Class
