' 替身：产品分类服务器。程序的 添加产品分类 窗口把新分类和修改 POST 给一个 PHP 服务器
' （添加产品分类.php?分类名=…&父id=…，提交产品分类修改.php?分类名=…&父id=…&id=…）。
' 这个小 HTTP 服务器在本机回答这两个地址，把分类写进程序的 SQLite 数据库的 分类 表（ID, ClassName, SJid）。
' 启动：mono stubs.exe [地址，默认 http://127.0.0.1:8765/] [数据库文件，默认 发货单.db]
Imports System.Net
Imports Mono.Data.Sqlite

Public Class 产品分类服务

    Private ReadOnly 监听 As New HttpListener
    Private ReadOnly 数据库文件 As String

    Public Sub New(ByVal 地址 As String, ByVal 数据库文件 As String)
        监听.Prefixes.Add(地址)
        Me.数据库文件 = 数据库文件
    End Sub

    ''' <summary>开始在后台回答请求。</summary>
    Public Sub 启动()
        监听.Start()
        Dim 线程 As New Threading.Thread(AddressOf 回答请求) With {.IsBackground = True}
        线程.Start()
    End Sub

    Public Sub 停止()
        监听.Close()
    End Sub

    Private Sub 回答请求()
        Do While 监听.IsListening
            Dim 上下文 As HttpListenerContext
            Try
                上下文 = 监听.GetContext()
            Catch ex As Exception
                Return
            End Try
            Dim 状态 As Integer = 200, 回答 As String
            Try
                回答 = 处理(Uri.UnescapeDataString(上下文.Request.Url.AbsolutePath).TrimStart("/"c), 查询参数(上下文.Request.Url.Query))
            Catch ex As Exception
                状态 = 500
                回答 = ex.Message
            End Try
            Dim 字节 As Byte() = Text.Encoding.UTF8.GetBytes(回答)
            上下文.Response.StatusCode = 状态
            上下文.Response.OutputStream.Write(字节, 0, 字节.Length)
            上下文.Response.Close()
        Loop
    End Sub

    Private Shared Function 查询参数(ByVal 查询 As String) As Dictionary(Of String, String)
        Dim 参数 As New Dictionary(Of String, String)
        For Each 段 As String In 查询.TrimStart("?"c).Split({"&"c}, StringSplitOptions.RemoveEmptyEntries)
            Dim 位置 As Integer = 段.IndexOf("="c)
            If 位置 > 0 Then 参数(Uri.UnescapeDataString(段.Substring(0, 位置))) = Uri.UnescapeDataString(段.Substring(位置 + 1).Replace("+", " "))
        Next
        Return 参数
    End Function

    ''' <summary>执行一个接口，给出回答的文字。</summary>
    Private Function 处理(ByVal 接口 As String, ByVal 参数 As Dictionary(Of String, String)) As String
        Using 连接 As New SqliteConnection("Data Source=" & 数据库文件 & ";Version=3;")
            连接.Open()
            Using 命令 As New SqliteCommand(连接)
                命令.Parameters.AddWithValue("@名", 参数("分类名"))
                命令.Parameters.AddWithValue("@父", CInt(参数("父id")))
                If 接口 = "添加产品分类.php" Then
                    命令.CommandText = "insert into 分类(ClassName,SJid) values(@名,@父); select last_insert_rowid()"
                    Return 命令.ExecuteScalar().ToString
                ElseIf 接口 = "提交产品分类修改.php" Then
                    命令.Parameters.AddWithValue("@id", CInt(参数("id")))
                    命令.CommandText = "update 分类 set ClassName=@名, SJid=@父 where ID=@id"
                    Return 命令.ExecuteNonQuery().ToString
                End If
            End Using
        End Using
        Throw New ArgumentException("没有这个接口：" & 接口)
    End Function

    Public Shared Sub Main(ByVal args As String())
        Dim 服务 As New 产品分类服务(If(args.Length > 0, args(0), "http://127.0.0.1:8765/"), If(args.Length > 1, args(1), "发货单.db"))
        服务.启动()
        Console.WriteLine("产品分类服务器替身已启动，按 Ctrl+C 停止。")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

End Class
