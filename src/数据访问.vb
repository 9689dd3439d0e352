Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

''' <summary>
''' 程序唯一运行 SQL 的地方。数据库是程序文件夹中的 SQLite 文件，第一次打开时按 数据库结构.sql 建表。
''' Access 的 "select top N" 在这里换成 SQLite 的 "limit N"。
''' </summary>
Public Module 数据访问

    ''' <summary>代码中"数据库类型"的开关读的设置：这里的数据库是 SQLite。</summary>
    Public Const 数据库类型 As String = "SQLite"

    ''' <summary>数据库文件。</summary>
    Public ReadOnly Property 数据库文件 As String
        Get
            Return Path.Combine(AppPath, "发货单.db")
        End Get
    End Property

    Public Function 连接字符串() As String
        If Not File.Exists(数据库文件) Then
            Using 连接 As New SqliteConnection("Data Source=" & 数据库文件 & ";Version=3;")
                连接.Open()
                Using 命令 As New SqliteCommand(File.ReadAllText(Path.Combine(AppPath, "数据库结构.sql")), 连接)
                    命令.ExecuteNonQuery()
                End Using
            End Using
        End If
        Return "Data Source=" & 数据库文件 & ";Version=3;"
    End Function

    Private Function 改写SQL(ByVal sql As String) As String
        Dim m As Match = Regex.Match(sql, "^\s*select\s+top\s+(\d+)\s*(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If m.Success Then Return "select " & m.Groups(2).Value.TrimEnd(" "c, ";"c) & " limit " & m.Groups(1).Value
        Return sql
    End Function

    ''' <summary>把 参数 依次作为 @p0、@p1 … 交给命令。</summary>
    Private Function 建命令(ByVal sql As String, ByVal 连接 As SqliteConnection, ByVal 参数() As Object) As SqliteCommand
        Dim 结果 As New SqliteCommand(改写SQL(sql), 连接)
        For i As Integer = 0 To 参数.Length - 1
            结果.Parameters.AddWithValue("@p" & i, 参数(i))
        Next
        Return 结果
    End Function

    ''' <summary>执行查询，结果放进一张表。</summary>
    Public Function 查询表(ByVal sql As String, ByVal ParamArray 参数() As Object) As DataTable
        Dim 表 As New DataTable
        Using 连接 As New SqliteConnection(连接字符串())
            Using 适配器 As New SqliteDataAdapter(建命令(sql, 连接, 参数))
                适配器.Fill(表)
            End Using
        End Using
        Return 表
    End Function

    ''' <summary>执行不返回结果的 SQL，给出受影响的行数。</summary>
    Public Function SQL执行(ByVal sql As String, ByVal ParamArray 参数() As Object) As Integer
        Using 连接 As New SqliteConnection(连接字符串())
            连接.Open()
            Using 执行 As SqliteCommand = 建命令(sql, 连接, 参数)
                Return 执行.ExecuteNonQuery()
            End Using
        End Using
    End Function

    ''' <summary>执行 INSERT，给出新行的 id。</summary>
    Public Function 插入返回id(ByVal sql As String) As Integer
        Using 连接 As New SqliteConnection(连接字符串())
            连接.Open()
            Using 命令 As New SqliteCommand(sql, 连接)
                命令.ExecuteNonQuery()
                命令.CommandText = "select last_insert_rowid()"
                Return CInt(命令.ExecuteScalar())
            End Using
        End Using
    End Function

End Module
''' <summary>连接 SQL Server 时用的设置（数据库类型 为 "sqlserver" 时）；这里的数据库是 SQLite，它们为空。</summary>
Public Module PublicClass
    Public 服务器数据源 As String = ""
    Public SQLServer数据库名称 As String = ""
    Public 用户名 As String = ""
    Public 密码 As String = ""
    Public 附加连接参数 As String = ""
End Module
