' 替身：Microsoft Excel 的自动化接口（Microsoft.Office.Interop.Excel），只有程序调用的成员。
' 工作簿由 ClosedXML 读写；PrintOut 把填好的工作簿存到程序文件夹的 打印输出\ 中，作为打印出的那一份（打印机是设备）。
' Application 带 ProgId("Excel.Application")，CreateObject("Excel.Application") 也能找到它。
Imports System.IO
Imports System.Runtime.InteropServices
Imports ClosedXML.Excel

Namespace Microsoft.Office.Interop.Excel

    Public Enum XlHAlign
        xlHAlignLeft = -4131
        xlHAlignCenter = -4108
        xlHAlignRight = -4152
    End Enum

    <ProgId("Excel.Application")>
    Public Class Application
        Public Property Visible As Boolean
        Public Property DisplayAlerts As Boolean
        Public ReadOnly Workbooks As New Workbooks

        ''' <summary>结束 Excel；替身没有 Excel 进程，工作簿由各自的 Close 放开。</summary>
        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        ''' <summary>打开工作簿；其余参数是 Excel 的可选参数，这里不用。</summary>
        Public Function Open(ByVal 文件 As String, ParamArray ByVal 可选() As Object) As _Workbook
            Return New _Workbook(文件)
        End Function
    End Class

    Public Class _Workbook
        Friend ReadOnly 簿 As XLWorkbook
        Friend ReadOnly 文件 As String

        Friend Sub New(ByVal 文件 As String)
            Me.文件 = 文件
            簿 = New XLWorkbook(文件)
        End Sub

        ''' <summary>关闭工作簿，放开它的内容，不存改动（PrintOut 已另存打印出的那一份）。</summary>
        Public Sub Close(ByVal SaveChanges As Object)
            簿.Dispose()
        End Sub

        ''' <summary>第 序号 个工作表（从 1 起）。</summary>
        Public ReadOnly Property Worksheets(ByVal 序号 As Integer) As Worksheet
            Get
                Return New Worksheet(Me, 簿.Worksheet(序号))
            End Get
        End Property
    End Class

    Public Class Worksheet
        Private ReadOnly 所属 As _Workbook
        Private ReadOnly 表 As IXLWorksheet
        Public ReadOnly PageSetup As New PageSetup

        Friend Sub New(ByVal 所属 As _Workbook, ByVal 表 As IXLWorksheet)
            Me.所属 = 所属
            Me.表 = 表
        End Sub

        Public Sub Activate()
            表.SetTabActive()
        End Sub

        Public Function Range(ByVal 起 As String, ByVal 止 As String) As Range
            Return New Range(表.Range(起 & ":" & 止))
        End Function

        ''' <summary>按页面设置存下填好的工作簿，给出存成的文件。</summary>
        Public Function PrintOut() As String
            表.PageSetup.Margins.Top = PageSetup.TopMargin / 72
            表.PageSetup.Margins.Left = PageSetup.LeftMargin / 72
            表.PageSetup.ShowGridlines = PageSetup.PrintGridlines
            表.PageSetup.CenterHorizontally = PageSetup.CenterHorizontally
            Dim 目录 As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "打印输出")
            Directory.CreateDirectory(目录)
            Dim 输出 As String = Path.Combine(目录, Path.GetFileNameWithoutExtension(所属.文件) & "_" & Now.ToString("yyyyMMddHHmmssfff") & ".xlsx")
            所属.簿.SaveAs(输出)
            Return 输出
        End Function
    End Class

    ''' <summary>边距以磅为单位。</summary>
    Public Class PageSetup
        Public Property TopMargin As Double
        Public Property LeftMargin As Double
        Public Property PrintGridlines As Boolean
        Public Property CenterHorizontally As Boolean
    End Class

    Public Class Range
        Private ReadOnly 区 As IXLRange
        Private Const 每字符磅数 As Double = 5.25

        Friend Sub New(ByVal 区 As IXLRange)
            Me.区 = 区
        End Sub

        Public Property Value2 As Object
            Get
                Return 区.FirstCell.GetString()
            End Get
            Set(ByVal 值 As Object)
                区.Value = If(值, "").ToString
            End Set
        End Property

        Public WriteOnly Property HorizontalAlignment As XlHAlign
            Set(ByVal 值 As XlHAlign)
                区.Style.Alignment.Horizontal = If(值 = XlHAlign.xlHAlignLeft, XLAlignmentHorizontalValues.Left, If(值 = XlHAlign.xlHAlignRight, XLAlignmentHorizontalValues.Right, XLAlignmentHorizontalValues.Center))
            End Set
        End Property

        Public ReadOnly Property EntireColumn As Range
            Get
                Return New Range(区.Worksheet.Range(区.FirstColumn.ColumnLetter & ":" & 区.FirstColumn.ColumnLetter))
            End Get
        End Property

        Public Sub AutoFit()
            区.Worksheet.Column(区.FirstCell.Address.ColumnNumber).AdjustToContents()
        End Sub

        ''' <summary>列宽，以字符为单位，最多 255。</summary>
        Public Property ColumnWidth As Double
            Get
                Return 区.Worksheet.Column(区.FirstCell.Address.ColumnNumber).Width
            End Get
            Set(ByVal 值 As Double)
                If 值 > 255 Then Throw New COMException("列宽不能超过 255。")
                区.Worksheet.Column(区.FirstCell.Address.ColumnNumber).Width = 值
            End Set
        End Property

        ''' <summary>宽度，以磅为单位。</summary>
        Public ReadOnly Property Width As Double
            Get
                Return ColumnWidth * 每字符磅数
            End Get
        End Property
    End Class

End Namespace
