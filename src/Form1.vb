Imports System.Windows.Forms

Imports System.Web
Imports System.Drawing.Printing
Imports System.Data.OleDb

Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports Microsoft.Win32


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This button is not declared WithEvents, so a Handles clause cannot bind to it. Its events
    ''' must be wired with AddHandler.
    ''' </summary>
    Dim ssy As New Button
    Dim asl As Boolean = False
    Dim dqymy As Integer = 0
    Dim hjbgs As Integer = 0
    Dim csyff As Integer = 0
    Dim dwyjhu As Integer = 0
    Dim dwj As Integer = 0

    ''' <summary>
    ''' Both objects are created with the form and kept for its lifetime, so every method in the
    ''' class works on the same instances.
    ''' </summary>
    Dim csny As New DataSet
    Dim ophj As New DataTable
    Dim bxef As Boolean = False

    Dim itky As Boolean = True
    Dim bdxjtb As String = ""
    ''' <summary>
    ''' Unlike the other String fields this one has no initializer, so it starts as Nothing rather
    ''' than an empty string. Test it with String.IsNullOrEmpty or Is Nothing, not by comparing with
    ''' "".
    ''' </summary>
    Dim ftbd As String
    Dim tjmd As Integer = 0
    Dim qgwy As String = ""
    Dim ball As String = ""
    Dim ptry As String = ""

    ''' <summary>
    ''' InitializeComponent must run before anything else uses the control fields, because until
    ''' then every one of them is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' MyBase.Dispose runs in Finally so the form's own window handles are released even if
        ' disposing the designer components throws.
        Try
            ' The components container stays Nothing until designer code creates it. It is
            ' disposed only on an explicit Dispose call, not from the finalizer, because other
            ' managed objects may already be gone by then.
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
    ''' These controls are declared WithEvents so that Handles clauses in the class can bind to
    ''' them. Assigning a different control to one of these fields moves those handlers to the new
    ''' control.
    ''' </summary>
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents Panel1主程序 As System.Windows.Forms.Panel
    Friend WithEvents ToolStripButton1历史单据 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2打印单据 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1客户管理 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1系统设置 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1员工管理 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripButton1产品管理 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1公司资料 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1模板设置 As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabControl1历史单据 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1业务员 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2客户订单 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage1单据状态 As System.Windows.Forms.TabPage
    Friend WithEvents TreeView1历史单据_业务员列表 As System.Windows.Forms.TreeView
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TreeView1历史单据_客户列表 As System.Windows.Forms.TreeView
    Friend WithEvents Button1查找客户 As System.Windows.Forms.Button
    Friend WithEvents TextBox1查找客户 As System.Windows.Forms.TextBox
    Friend WithEvents Button1历史_单据状态_收款 As System.Windows.Forms.Button
    Friend WithEvents Button1历史_单据状态_签回 As System.Windows.Forms.Button
    Friend WithEvents Button1历史_单据状态_作废 As System.Windows.Forms.Button
    Friend WithEvents Button1历史_单据状态_今天打印单据 As System.Windows.Forms.Button
    Friend WithEvents Button1历史_单据状态_昨天打印单据 As System.Windows.Forms.Button
    Friend WithEvents Button1历史_单据状态_本周打印单据 As System.Windows.Forms.Button
    Friend WithEvents Button1历史_单据状态_本月打印单据 As System.Windows.Forms.Button
    Friend WithEvents Button1历史_单据状态_三月打印单据 As System.Windows.Forms.Button
    Friend WithEvents Button1历史_单据状态_今年打印单据 As System.Windows.Forms.Button
    Friend WithEvents Button1历史_单据状态_默认打印单据 As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Button1上一页 As System.Windows.Forms.Button
    Friend WithEvents Button1头页 As System.Windows.Forms.Button
    Friend WithEvents Panel2分页 As System.Windows.Forms.Panel
    Friend WithEvents Column1单号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2送货日期 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3单据状态 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4业务员 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1客户名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1联系人 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1手机 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1合计金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1备注 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1订单id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1备注1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1备注2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1备注3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1备注4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1备注5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1备注6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 输入注册码ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1使用教程 As System.Windows.Forms.ToolStripStatusLabel

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        更新()
    End Sub

    ''' <summary>把 读取订单 读出的表交给分页表格。</summary>
    Sub 调用合计()
        数据表 = CITwpgaDdW
        读取()
    End Sub

End Class
