' 替身：Grid++Report 4 报表组件（grproLib.GridppReport、AxgrproLib.AxGRPrintViewer、AxgrdesLib.AxGRDesigner）。
' 报表文件是纯文本，每行一个部件："文本 名称"（文字框）、"图片 名称"（图片框）、"参数 名称"、"明细表"。
' 程序按名称找部件并填值；Print 把填好的报表写成程序文件夹下 打印输出\ 中的一个文本文件（打印机是设备，这里不驱动）；
' 预览控件显示填好的各项，设计控件把报表文件的文字拿来编辑。
Imports System.IO
Imports System.Windows.Forms

Namespace grproLib

    Public Class GridppReport
        Private ReadOnly 部件 As New List(Of Control)
        Private ReadOnly 参数集 As New List(Of Parameter)
        Private 文件 As String = ""
        Public Property DetailGrid As DetailGrid

        Public Sub LoadFromFile(ByVal 路径 As String)
            定义 = File.ReadAllText(路径)
            文件 = 路径
        End Sub

        Public Sub SaveToFile(ByVal 路径 As String)
            File.WriteAllText(路径, 定义)
        End Sub

        ''' <summary>报表的定义文字，每行一个部件。</summary>
        Public Property 定义 As String
            Get
                Return String.Join(vbCrLf, 部件.Select(Function(c) If(c.是图片, "图片 ", "文本 ") & c.名称).Concat(参数集.Select(Function(p) "参数 " & p.名称)).Concat(If(DetailGrid Is Nothing, {}, {"明细表"})))
            End Get
            Set(ByVal 值 As String)
                部件.Clear()
                参数集.Clear()
                DetailGrid = Nothing
                For Each 行 As String In 值.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                    Dim 段 As String() = 行.Trim.Split({" "c}, 2)
                    If 段(0) = "明细表" Then DetailGrid = New DetailGrid
                    If 段.Length < 2 Then Continue For
                    If 段(0) = "文本" OrElse 段(0) = "图片" Then 部件.Add(New Control(段(1).Trim, 段(0) = "图片"))
                    If 段(0) = "参数" Then 参数集.Add(New Parameter(段(1).Trim))
                Next
            End Set
        End Property

        ''' <summary>报表文件没有这个名称的部件时给 Nothing。</summary>
        Public Function ControlByName(ByVal 名称 As String) As Control
            Return 部件.FirstOrDefault(Function(c) c.名称 = 名称)
        End Function

        Public Function ParameterByName(ByVal 名称 As String) As Parameter
            Return 参数集.FirstOrDefault(Function(p) p.名称 = 名称)
        End Function

        ''' <summary>填好的各项："名称=值"，每行一项。</summary>
        Public Function 填好的内容() As String
            Return String.Join(vbCrLf, 部件.Select(Function(c) c.名称 & "=" & If(c.是图片, c.AsPictureBox.ImageFile, c.AsMemoBox.Text)).Concat(参数集.Select(Function(p) p.名称 & "=" & p.AsInteger)))
        End Function

        ''' <summary>把填好的报表写到程序文件夹的 打印输出 文件夹，给出写成的文件。</summary>
        Public Function Print(ByVal 显示打印对话框 As Boolean) As String
            Dim 目录 As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "打印输出")
            Directory.CreateDirectory(目录)
            Dim 输出 As String = Path.Combine(目录, Path.GetFileNameWithoutExtension(文件) & "_" & Now.ToString("yyyyMMddHHmmssfff") & ".txt")
            File.WriteAllText(输出, 填好的内容())
            Return 输出
        End Function
    End Class

    Public Class Control
        Public ReadOnly 名称 As String
        Public ReadOnly 是图片 As Boolean
        Public ReadOnly AsMemoBox As New MemoBox
        Public ReadOnly AsPictureBox As New PictureBox

        Public Sub New(ByVal 名称 As String, ByVal 是图片 As Boolean)
            Me.名称 = 名称
            Me.是图片 = 是图片
        End Sub
    End Class

    Public Class MemoBox
        Public Property Text As String = ""
    End Class

    Public Class PictureBox
        Public Property ImageFile As String = ""
    End Class

    Public Class Parameter
        Public ReadOnly 名称 As String
        Public Property AsInteger As Integer

        Public Sub New(ByVal 名称 As String)
            Me.名称 = 名称
        End Sub
    End Class

    Public Class DetailGrid
        Public ReadOnly Recordset As New Recordset
    End Class

    Public Class Recordset
        Public Property ConnectionString As String = ""
    End Class

End Namespace

Namespace AxgrproLib

    ''' <summary>报表预览控件：Start 后显示填好的各项。</summary>
    Public Class AxGRPrintViewer
        Inherits UserControl
        Implements System.ComponentModel.ISupportInitialize

        Public ReadOnly 内容 As New TextBox With {.Multiline = True, .ReadOnly = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Both}
        Public Property Report As grproLib.GridppReport
        Public Property ShowToolbar As Boolean = True
        Public Property OcxState As AxHost.State

        Public Sub New()
            Controls.Add(内容)
        End Sub

        Public Sub Start()
            内容.Text = Report.填好的内容()
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace AxgrdesLib

    ''' <summary>报表设计控件：Reload 显示报表的定义文字，Post 把改过的文字交回报表。</summary>
    Public Class AxGRDesigner
        Inherits UserControl
        Implements System.ComponentModel.ISupportInitialize

        Public ReadOnly 内容 As New TextBox With {.Multiline = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Both}
        Public Property Report As grproLib.GridppReport
        Public Property OcxState As AxHost.State

        Public Sub New()
            Controls.Add(内容)
        End Sub

        Public Sub Reload()
            内容.Text = Report.定义
        End Sub

        Public Sub Post()
            Report.定义 = 内容.Text
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
