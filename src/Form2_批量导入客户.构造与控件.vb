' Declares a Windows form's controls (combo boxes, labels, a data grid, a file-path text box, two
' buttons and a timer) together with form-level flags, a stored DataSet and a path string that the
' form's methods share. The constructor builds the controls, and Dispose releases the designer's
' component container before the base form cleans up.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form2_批量导入客户
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents ComboBox开户银行 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox联系人 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox所属业务员 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox拼音编码 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox所属分类 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox法人代表 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox客户名称 As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxQQ As System.Windows.Forms.ComboBox
    Friend WithEvents Button1确定开始批量导入 As System.Windows.Forms.Button
    Friend WithEvents DataGridView2批量导入 As System.Windows.Forms.DataGridView
    Friend WithEvents Button1选择EXCEL文件 As System.Windows.Forms.Button
    Friend WithEvents TextBox1EXCEL文件地址 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ComboBox公司类型 As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ComboBox备注 As System.Windows.Forms.ComboBox

    Dim 是否正在窗口加载中 As Boolean = False
    Dim 是否禁止手工更改的代码 As Integer = 0
    ''' <summary>
    ''' Appends a file name to the application's startup folder; field initializers run before the
    ''' constructor body, so this is set before InitializeComponent.
    ''' </summary>
    Dim 用者开锁的键 As String = Application.StartupPath & "\客户回款.zip"
    Dim 是否为放弃模板中的表 As Boolean = False
    ''' <summary>
    ''' Starts as Nothing, so any reader must check for Nothing before use.
    ''' </summary>
    Dim 打开EXCEL后的储存的_DATASET As DataSet = Nothing
    Dim 是否已选择过EXCEL文件导入数据 As Boolean = False
    Dim 是否正在批量导入 As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first so the controls exist before anything touches them.
    ''' </summary>
    Sub New()
        ' 此调用是设计器所必需的。
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Dispose still runs if disposing the components throws.
        Try
            ' Components are released only on an explicit Dispose (disposing True), not on the
            ' finalizer path.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
