' Declares the designer part of a form for batch-importing products: a data grid, a button and
' text box for choosing an Excel file, a timer, and labelled combo boxes for colour, packing,
' material, supplier, a second sales price and six custom fields. It also holds form-level import
' state, and it releases its component container when the form is disposed.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form2_批量导入产品
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any handler in this class with a matching Handles clause attach to these
    ''' controls automatically.
    ''' </summary>
    Friend WithEvents DataGridView2批量导入 As System.Windows.Forms.DataGridView
    Friend WithEvents Button1选择EXCEL文件 As System.Windows.Forms.Button
    Friend WithEvents TextBox1EXCEL文件地址 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox色泽 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox包装方式 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox材质 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox供应商 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBox销售价2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox自定义4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox自定义3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox自定义2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox自定义1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ComboBox自定义6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox自定义5 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' These fields start out at their initial values each time the form is constructed; none is
    ''' shared between form instances.
    ''' </summary>
    Dim 可以开始读取 As Boolean = False
    Dim 可以开始批量导入 As Integer = 0
    ''' <summary>
    ''' Ends with a backslash so a file name can be appended directly.
    ''' </summary>
    Dim 当前文件夹 As String = Application.StartupPath & "\"
    Dim EXCEL中有数据 As Boolean = False
    Dim 读取入库Dset As DataSet = Nothing
    Dim EXCEL文件导入方式 As Boolean = False
    Dim OleStr As Boolean = False

    ''' <summary>
    ''' InitializeComponent runs first, so any setup it performs comes before other use of the form.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The components container can be Nothing when no components were added to it. A
            ' disposing value of False means the call came from finalization, when other managed
            ' objects must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The Finally block makes sure the base form is still disposed even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
