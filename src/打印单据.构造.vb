' Declares the fields that the other parts of this partial form share, and its lifecycle: the
' constructor only builds the designer's controls, and Dispose frees the designer's component
' container before the base form does its own cleanup.
Partial Public Class 打印单据
    Inherits System.Windows.Forms.Form

    Public 修改 As Boolean = False '是修改订单
    Public 修改订单id As Integer = 0 '修改的单1018 真实的订单id 修改结束这个要还原成0
    Public 打印单据程序启动完 As Boolean = False
    Public 新订单 As Boolean = False
    Dim 包装费总额 As Double = 0 '新订单用到
    Dim 销售经理防止双击 As New Button

    Dim LBL序号可以新建 As Boolean = True '这个控件只是用来序加单机制的
    Dim 检测通过 As Boolean = False
    Dim mt As Integer = 0
    Dim 鼠标停留Lbl订单总件数右键 As Boolean = False '按着鼠标右键辨别用
    Dim 文本缓存1 As String = ""
    Dim 文本缓存2 As String = ""
    Dim 新单添加警示信息 As Boolean = False '添加新物品时,如果上一个添加的控件还没有点击,是否给予警示

    Dim wangdaqiqiu As String = 文件操作和软件设置.关键字与突破_按息
    Dim DASA As String = 文件操作和软件设置.关键字与突破_发生
    Dim 类别单据 As Boolean = False
    Dim 右单据ID As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are only released on an explicit dispose, not from a finaliser,
            ' and the container is skipped when it was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
