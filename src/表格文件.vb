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
    ''' 读出名为 表名 的工作表（表名 为空或找不到时读第一个），各格都是文字。第一行为标题时它给出列名，
    ''' 否则列名是 F1、F2 …；空的或重复的标题也用 F 加列号。
    ''' </summary>
    Public Function 读取工作表(ByVal 文件 As String, ByVal 表名 As String, ByVal 第一行为标题 As Boolean) As DataTable
        Dim 表 As New DataTable(表名)
        Using 读者 As IExcelDataReader = 打开(文件)
            Do While 表名 <> "" AndAlso 读者.Name <> 表名 AndAlso 读者.NextResult()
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

    ''' <summary>
    ''' 批量导入的共同部分：把 表 的每一行经 取值 变成 目标表 的一行插入，名称列 为空的行不导入，
    ''' 查重 中有一列的值已在 目标表 中的行跳过。每行之后在界面线程上更新 进度条 与 状态；停止() 为真时停下。
    ''' 给出 {导入数, 跳过数}。
    ''' </summary>
    Public Function 导入表格行(ByVal 表 As DataTable, ByVal 目标表 As String, ByVal 取值 As Func(Of DataRow, Dictionary(Of String, String)), ByVal 名称列 As String,
                          ByVal 查重 As List(Of String), ByVal 停止 As Func(Of Boolean), ByVal 进度条 As ProgressBar, ByVal 状态 As Label) As Integer()
        Dim 导入 As Integer = 0, 跳过 As Integer = 0
        For 行号 As Integer = 0 To 表.Rows.Count - 1
            If 停止() Then Exit For
            Dim 值 As Dictionary(Of String, String) = 取值(表.Rows(行号))
            If 查重.Any(Function(列) 值(列) <> "" AndAlso 查询表("select 1 from " & 目标表 & " where " & 列 & "=@p0", 值(列)).Rows.Count > 0) Then
                跳过 += 1
            ElseIf 值(名称列) <> "" Then
                SQL执行("insert into " & 目标表 & "(" & String.Join(",", 值.Keys) & ") values(" & String.Join(",", 值.Keys.Select(Function(列, i) "@p" & i)) & ")", 值.Values.Cast(Of Object).ToArray())
                导入 += 1
            End If
            Dim 已过 As Integer = 行号, 已导入 As Integer = 导入, 已跳过 As Integer = 跳过
            进度条.Invoke(New MethodInvoker(Sub()
                                             进度条.Value = Math.Min(已过, 进度条.Maximum)
                                             状态.Text = "已导入 " & 已导入 & " 条，跳过重复 " & 已跳过 & " 条"
                                         End Sub))
        Next
        Return {导入, 跳过}
    End Function

    ''' <summary>把批量导入各列下拉框的选择记进配置的 节。</summary>
    Public Sub 记下列对应(ByVal 节 As String, ByVal 对应 As Dictionary(Of String, ComboBox))
        For Each 项 In 对应
            WriteIniValue(节, 项.Key, 项.Value.Text, IniPath)
        Next
    End Sub

    ''' <summary>按配置的 节 中记下的选择，为各列下拉框重新选中表格列（表格中没有的不选）。</summary>
    Public Sub 读回列对应(ByVal 节 As String, ByVal 对应 As Dictionary(Of String, ComboBox))
        For Each 项 In 对应
            Dim 选择 As String = ReadIniValue(节, 项.Key, "", IniPath)
            If 项.Value.Items.Contains(选择) Then 项.Value.Text = 选择
        Next
    End Sub

    ''' <summary>把文件中的工作表列进下拉框，选中第一个。</summary>
    Public Sub 列出工作表(ByVal 下拉框 As ComboBox, ByVal 文件 As String)
        下拉框.Items.Clear()
        下拉框.Items.AddRange(读取表名(文件).ToArray())
        下拉框.SelectedIndex = 0
    End Sub

End Module
