Imports System.IO
Imports ExcelDataReader

''' <summary>
''' 批量导入读取的表格文件（.xlsx、.xls、.csv），由 ExcelDataReader 读出。
''' </summary>
Public Module 表格文件

    Private Function 打开(ByVal 文件 As String) As IExcelDataReader
        Dim 流 As Stream = File.Open(文件, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Dim 设置 As New ExcelReaderConfiguration With {.FallbackEncoding = Text.Encoding.Default}
        If 文件.ToLower.EndsWith(".csv") Then Return ExcelReaderFactory.CreateCsvReader(流, 设置)
        Return ExcelReaderFactory.CreateReader(流, 设置)
    End Function

    ''' <summary>文件中各工作表的名字（.csv 只有一个）。</summary>
    Public Function 读取表名(ByVal 文件 As String) As List(Of String)
        Dim 表名 As New List(Of String)
        Using 读者 As IExcelDataReader = 打开(文件)
            Do
                表名.Add(读者.Name)
            Loop While 读者.NextResult()
        End Using
        Return 表名
    End Function

    ''' <summary>
    ''' 读出名为 表名 的工作表（找不到时读第一个），各格都是文字。第一行为标题时它给出列名，
    ''' 否则列名是 F1、F2 …；空的或重复的标题也用 F 加列号。
    ''' </summary>
    Public Function 读取工作表(ByVal 文件 As String, ByVal 表名 As String, ByVal 第一行为标题 As Boolean) As DataTable
        Dim 表 As New DataTable(表名)
        Using 读者 As IExcelDataReader = 打开(文件)
            Do While 读者.Name <> 表名 AndAlso 读者.NextResult()
            Loop
            If 读者.Name <> 表名 Then 读者.Reset()
            Dim 是第一行 As Boolean = True
            While 读者.Read()
                Dim 值 As String() = Enumerable.Range(0, 读者.FieldCount).Select(Function(i) If(读者.GetValue(i), "").ToString).ToArray()
                If 是第一行 Then
                    For i As Integer = 0 To 值.Length - 1
                        Dim 列名 As String = If(第一行为标题, 值(i).Trim, "")
                        If 列名 = "" OrElse 表.Columns.Contains(列名) Then 列名 = "F" & (i + 1)
                        表.Columns.Add(列名)
                    Next
                    是第一行 = False
                    If 第一行为标题 Then Continue While
                End If
                表.Rows.Add(值.Take(表.Columns.Count).ToArray())
            End While
        End Using
        Return 表
    End Function

End Module
