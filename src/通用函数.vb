Imports System.IO
Imports System.Security.Cryptography

''' <summary>
''' 程序的通用函数：程序目录、INI 配置文件、报错与提示、取中间文本、程序自身文件的加密解密。
''' </summary>
Public Module 通用函数

    ''' <summary>程序所在的文件夹。</summary>
    Public ReadOnly Property AppPath As String
        Get
            Return Application.StartupPath
        End Get
    End Property

    ''' <summary>程序文件夹中唯一的配置文件。</summary>
    Public ReadOnly Property IniPath As String
        Get
            Return Path.Combine(AppPath, "配置.ini")
        End Get
    End Property

    ''' <summary>读出 INI 文件中 [section] 下 key 的值；文件、节或键不存在时给 默认值。</summary>
    Public Function ReadIniValue(ByVal section As String, ByVal key As String, ByVal 默认值 As String, ByVal 文件 As String) As String
        If Not File.Exists(文件) Then Return 默认值
        Dim 当前节 As String = ""
        For Each 行 As String In File.ReadAllLines(文件)
            Dim t As String = 行.Trim
            If t.StartsWith("[") AndAlso t.EndsWith("]") Then
                当前节 = t.Substring(1, t.Length - 2).Trim
            ElseIf String.Equals(当前节, section, StringComparison.OrdinalIgnoreCase) AndAlso t.Contains("=") Then
                If String.Equals(t.Substring(0, t.IndexOf("=")).Trim, key, StringComparison.OrdinalIgnoreCase) Then
                    Return t.Substring(t.IndexOf("=") + 1)
                End If
            End If
        Next
        Return 默认值
    End Function

    ''' <summary>把 value 写到 INI 文件的 [section] 下 key，没有的节和键会加上。</summary>
    Public Sub WriteIniValue(ByVal section As String, ByVal key As String, ByVal value As Object, ByVal 文件 As String)
        Dim 行集 As New List(Of String)
        If File.Exists(文件) Then 行集.AddRange(File.ReadAllLines(文件))
        Dim 新行 As String = key & "=" & CStr(value).Replace(vbCrLf, " ").Replace(vbLf, " ")
        Dim 节位置 As Integer = -1
        For i As Integer = 0 To 行集.Count - 1
            Dim t As String = 行集(i).Trim
            If t.StartsWith("[") AndAlso t.EndsWith("]") Then
                If 节位置 >= 0 Then
                    行集.Insert(i, 新行)
                    File.WriteAllLines(文件, 行集)
                    Return
                End If
                If String.Equals(t.Substring(1, t.Length - 2).Trim, section, StringComparison.OrdinalIgnoreCase) Then 节位置 = i
            ElseIf 节位置 >= 0 AndAlso t.Contains("=") AndAlso String.Equals(t.Substring(0, t.IndexOf("=")).Trim, key, StringComparison.OrdinalIgnoreCase) Then
                行集(i) = 新行
                File.WriteAllLines(文件, 行集)
                Return
            End If
        Next
        If 节位置 < 0 Then 行集.Add("[" & section & "]")
        行集.Add(新行)
        File.WriteAllLines(文件, 行集)
    End Sub

    ''' <summary>把错误告诉用户，并写进错误日志。</summary>
    Public Sub 错误处理(ByVal ex As Exception)
        WriteErrorLog(ex)
        MsgBox(ex.Message, MsgBoxStyle.Critical)
    End Sub

    ''' <summary>只把错误写进程序文件夹的错误日志。</summary>
    Public Sub WriteErrorLog(ByVal ex As Exception)
        Try
            File.AppendAllText(Path.Combine(AppPath, "错误日志.txt"), Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & ex.ToString & vbCrLf)
        Catch
        End Try
    End Sub

    ''' <summary>把一条操作记录写进程序文件夹的操作日志。</summary>
    Public Sub 记录操作目志(ByVal 内容 As String)
        File.AppendAllText(Path.Combine(AppPath, "操作日志.txt"), Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & 内容 & vbCrLf)
    End Sub

    ''' <summary>给用户一条消息。</summary>
    Public Sub 提示信息(ByVal 内容 As String)
        MsgBox(内容, MsgBoxStyle.Information)
    End Sub

    ''' <summary>只让数字、小数点和控制键进入数字框。</summary>
    Public Sub 只许输入数字(ByVal e As KeyPressEventArgs)
        If Not (Char.IsDigit(e.KeyChar) OrElse e.KeyChar = "."c OrElse Char.IsControl(e.KeyChar)) Then e.Handled = True
    End Sub

    ''' <summary>取 文本 中 开始 与 结束 两个标记之间的文字；找不到时给空文本。</summary>
    Public Function GetBetween(ByVal 开始 As String, ByVal 结束 As String, ByVal 文本 As String) As String
        If String.IsNullOrEmpty(文本) OrElse String.IsNullOrEmpty(开始) OrElse String.IsNullOrEmpty(结束) Then Return ""
        Dim a As Integer = 文本.IndexOf(开始)
        If a < 0 Then Return ""
        a += 开始.Length
        Dim b As Integer = 文本.IndexOf(结束, a)
        If b < 0 Then Return ""
        Return 文本.Substring(a, b - a)
    End Function

    ''' <summary>由名字得出加密解密用的密钥。</summary>
    Public Function GetKey(ByVal 名字 As String) As Byte()
        Using h As SHA256 = SHA256.Create()
            Return h.ComputeHash(Text.Encoding.UTF8.GetBytes(If(名字, "")))
        End Using
    End Function

    ''' <summary>用密钥加密程序自己的文件内容（模板、注册文件），结果是 Base64 文本。</summary>
    Public Function EncryptText(ByVal 内容 As String, ByVal 密钥 As Byte()) As String
        Using aes As Aes = Aes.Create()
            aes.Key = 密钥
            aes.GenerateIV()
            Dim 明文 As Byte() = Text.Encoding.UTF8.GetBytes(If(内容, ""))
            Dim 密文 As Byte() = aes.CreateEncryptor().TransformFinalBlock(明文, 0, 明文.Length)
            Return Convert.ToBase64String(aes.IV.Concat(密文).ToArray())
        End Using
    End Function

    ''' <summary>解密 EncryptText 的结果；不能解密的文本给空文本。</summary>
    Public Function DecryptText(ByVal 内容 As String, ByVal 密钥 As Byte()) As String
        Try
            Dim 数据 As Byte() = Convert.FromBase64String(内容)
            Using aes As Aes = Aes.Create()
                aes.Key = 密钥
                aes.IV = 数据.Take(16).ToArray()
                Return Text.Encoding.UTF8.GetString(aes.CreateDecryptor().TransformFinalBlock(数据, 16, 数据.Length - 16))
            End Using
        Catch
            Return ""
        End Try
    End Function

    ''' <summary>给窗体设标题（窗体样式的挂钩）。</summary>
    Public Sub 设置窗体标题(ByVal 句柄 As IntPtr, ByVal 标题 As String)
        Control.FromHandle(句柄).Text = 标题
    End Sub

    ''' <summary>
    ''' 把 表（ID, ClassName, SJid 的分类表：客户分类 All_Type 或产品分类 分类）中 父id 之下的各级分类
    ''' 依次加到下拉框里；下拉框原有的项保留。
    ''' </summary>
    Public Sub 加载列表到控件(ByVal 下拉框 As ComboBox, ByVal 父id As Integer, ByVal 表 As String)
        Try
            Dim 分类 As DataTable = 查询表("select ID, ClassName, SJid from [" & 表 & "] order by ID")
            加载子分类(下拉框, 父id, 分类)
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Private Sub 加载子分类(ByVal 下拉框 As ComboBox, ByVal 父id As Integer, ByVal 分类 As DataTable)
        For Each 行 As DataRow In 分类.Select("SJid=" & 父id)
            下拉框.Items.Add(New 下拉项目(行("ID").ToString, 行("ClassName").ToString))
            加载子分类(下拉框, CInt(行("ID")), 分类)
        Next
    End Sub

    ''' <summary>名称的拼音编码：每个汉字取拼音首字母（GB2312 一级汉字），字母和数字照写。</summary>
    Public Function 获取拼音编码(ByVal 名称 As String) As String
        Dim 界限 As Integer() = {45217, 45253, 45761, 46318, 46826, 47010, 47297, 47614, 48119, 49062, 49324, 49896, 50371, 50614, 50622, 50906, 51387, 51446, 52218, 52698, 52980, 53689, 54481, 55290}
        Const 字母 As String = "ABCDEFGHJKLMNOPQRSTWXYZ"
        Dim 结果 As New Text.StringBuilder
        For Each 字 As Char In If(名称, "")
            If Char.IsLetterOrDigit(字) AndAlso AscW(字) < 128 Then
                结果.Append(Char.ToUpper(字))
            Else
                Dim 码 As Byte() = Text.Encoding.GetEncoding(936).GetBytes(字.ToString)
                If 码.Length = 2 Then
                    Dim 值 As Integer = 码(0) * 256 + 码(1)
                    For i As Integer = 0 To 字母.Length - 1
                        If 值 >= 界限(i) AndAlso 值 < 界限(i + 1) Then 结果.Append(字母(i))
                    Next
                End If
            End If
        Next
        Return 结果.ToString
    End Function

End Module

''' <summary>下拉框的一项：显示 文字，带一个 值。</summary>
Public Class 下拉项目
    Public ReadOnly 值 As String
    Public ReadOnly 文字 As String

    Public Sub New(ByVal 值 As String, ByVal 文字 As String)
        Me.值 = 值
        Me.文字 = 文字
    End Sub

    Public Overrides Function ToString() As String
        Return 文字
    End Function
End Class
