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

    ''' <summary>用密钥加密程序自己的文件内容（模板、注册文件），结果是 Base64 文本；内容前加一个全零的块，解密时凭它认出密钥不对。</summary>
    Public Function EncryptText(ByVal 内容 As String, ByVal 密钥 As Byte()) As String
        Using aes As Aes = Aes.Create()
            aes.Key = 密钥
            aes.GenerateIV()
            Dim 明文 As Byte() = New Byte(15) {}.Concat(Text.Encoding.UTF8.GetBytes(If(内容, ""))).ToArray()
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
                Dim 明文 As Byte() = aes.CreateDecryptor().TransformFinalBlock(数据, 16, 数据.Length - 16)
                If 明文.Length < 16 OrElse 明文.Take(16).Any(Function(字节) 字节 <> 0) Then Return ""
                Return Text.Encoding.UTF8.GetString(明文, 16, 明文.Length - 16)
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

    ''' <summary>打印模板所在的文件夹（不带结尾的 "\"）。</summary>
    Public ReadOnly Property 默认模板地址 As String
        Get
            Return Path.Combine(AppPath, "Default", "模板")
        End Get
    End Property

    ''' <summary>模板文件夹中的模板文件名（不含打印时写出的 当前打印模板.html），按名称排好。</summary>
    Public Function 列出模板() As String()
        IO.Directory.CreateDirectory(默认模板地址)
        Return IO.Directory.GetFiles(默认模板地址).Select(AddressOf IO.Path.GetFileName).Where(Function(名) 名 <> "当前打印模板.html").OrderBy(Function(名) 名).ToArray()
    End Function

    ''' <summary>制表人（填单的人）的默认名字；为空时用表单上的。</summary>
    Public 制表人 As String = ""

    ''' <summary>HTML 打印页的窗口标题。</summary>
    Public 打印窗口标题 As String = ""

    ''' <summary>文本 中所有夹在 开始 与 结束 之间的文字（每个 Match 的 Value 不含两端的标记）。</summary>
    Public Function 正则取中间文本集合(ByVal 开始 As String, ByVal 结束 As String, ByVal 文本 As String) As Text.RegularExpressions.MatchCollection
        Return Text.RegularExpressions.Regex.Matches(If(文本, ""), "(?<=" & Text.RegularExpressions.Regex.Escape(开始) & ")[\s\S]*?(?=" & Text.RegularExpressions.Regex.Escape(结束) & ")")
    End Function

    ''' <summary>模板中成对的标记：名 两边加 "@"。</summary>
    Public Function 取标记(ByVal 名 As String) As String
        Return "@" & 名 & "@"
    End Function

    ''' <summary>去掉 文本 中每一对 标记 之间（连同标记）的内容。</summary>
    Public Function 去除内容(ByVal 文本 As String, ByVal 标记 As String) As String
        Return Text.RegularExpressions.Regex.Replace(文本, Text.RegularExpressions.Regex.Escape(标记) & "[\s\S]*?" & Text.RegularExpressions.Regex.Escape(标记), "")
    End Function

    ''' <summary>金额、数量保留两位小数的文字。</summary>
    Public Function 小数点后两位(ByVal 值 As Double) As String
        Return Math.Round(值, 2, MidpointRounding.AwayFromZero).ToString("0.00")
    End Function

    Private Const 大写数字 As String = "零壹贰叁肆伍陆柒捌玖"

    ''' <summary>人民币金额的中文大写，如 1234.5 → 壹仟贰佰叁拾肆元伍角整。</summary>
    Public Function 金额转大写(ByVal 金额 As Double) As String
        Dim 分数 As Long = CLng(Math.Round(Math.Abs(金额) * 100, MidpointRounding.AwayFromZero))
        Dim 结果 As String = 整数转中文(分数 \ 100, 大写数字, "拾佰仟") & "元"
        If 分数 Mod 100 = 0 Then Return If(金额 < 0, "负", "") & 结果 & "整"
        Dim 角 As Long = (分数 \ 10) Mod 10, 分 As Long = 分数 Mod 10
        结果 &= If(角 > 0, 大写数字(CInt(角)) & "角", "零") & If(分 > 0, 大写数字(CInt(分)) & "分", "整")
        Return If(金额 < 0, "负", "") & 结果
    End Function

    ''' <summary>数的中文写法，如 120.5 → 一百二十点五。</summary>
    Public Function 数值转中文(ByVal 值 As Single) As String
        Dim 文字 As String = Math.Abs(CDec(值)).ToString("0.########")
        Dim 结果 As String = 整数转中文(CLng(文字.Split("."c)(0)), "零一二三四五六七八九", "十百千")
        If 文字.Contains(".") Then 结果 &= "点" & String.Concat(文字.Split("."c)(1).Select(Function(c) "零一二三四五六七八九"(AscW(c) - 48)))
        Return If(值 < 0, "负", "") & 结果
    End Function

    Private Function 整数转中文(ByVal 数 As Long, ByVal 数字 As String, ByVal 小单位 As String) As String
        If 数 = 0 Then Return 数字(0)
        Dim 位单位 As String() = {"", 小单位(0), 小单位(1), 小单位(2)}
        Dim 节单位 As String() = {"", "万", "亿", "万亿"}
        Dim 文字 As String = 数.ToString, 结果 As New Text.StringBuilder, 要补零 As Boolean = False
        For i As Integer = 0 To 文字.Length - 1
            Dim 位 As Integer = 文字.Length - 1 - i, d As Integer = AscW(文字(i)) - 48
            If d = 0 Then
                要补零 = True
            Else
                If 要补零 Then 结果.Append(数字(0))
                要补零 = False
                结果.Append(数字(d)).Append(位单位(位 Mod 4))
            End If
            If 位 Mod 4 = 0 AndAlso 位 > 0 AndAlso (数 \ CLng(10 ^ 位)) Mod 10000 > 0 Then 结果.Append(节单位(位 \ 4))
        Next
        Return 结果.ToString
    End Function

    ''' <summary>金额按 格式 写出，如 格式 "#,##0.00"。</summary>
    Public Function 格式化金额(ByVal 金额 As Single, ByVal 格式 As String) As String
        Return CDec(金额).ToString(格式)
    End Function

    ''' <summary>由金额与一段文字得出的八位校验码，同样的金额与文字总得出同样的码。</summary>
    Public Function 生成验证码(ByVal 金额 As Single, ByVal 文字 As String) As String
        Using h As System.Security.Cryptography.MD5 = System.Security.Cryptography.MD5.Create()
            Return BitConverter.ToString(h.ComputeHash(Text.Encoding.UTF8.GetBytes(CDec(金额).ToString("0.00") & 文字)), 0, 4).Replace("-", "")
        End Using
    End Function

    ''' <summary>金额在某一位（分 角 元 拾 佰 仟 万 拾万 佰万 仟万）上的大写数字；没有这一位时为空。</summary>
    Public Function 取金额数位(ByVal 金额 As String, ByVal 位 As String) As String
        Dim 位名 As String() = {"分", "角", "元", "拾", "佰", "仟", "万", "拾万", "佰万", "仟万"}
        Dim 序 As Integer = Array.IndexOf(位名, 位.Trim)
        Dim 分数 As Long = CLng(Math.Round(Math.Abs(Val(金额)) * 100, MidpointRounding.AwayFromZero))
        If 序 < 0 OrElse (序 > 2 AndAlso 分数 < CLng(10 ^ 序)) Then Return ""
        Return 大写数字(CInt((分数 \ CLng(10 ^ 序)) Mod 10)).ToString
    End Function

    ''' <summary>单元格地址（如 "B12"）中的行号文字；空地址给空文本。</summary>
    Public Function 取单元格行号(ByVal 地址 As String) As String
        Return New String(If(地址, "").Where(AddressOf Char.IsDigit).ToArray())
    End Function

    ''' <summary>用颜色名给控件涂底色，提示用户看这里。</summary>
    Public Sub 改变颜色(ByVal 颜色 As String, ByVal 控件 As Control)
        控件.BackColor = Color.FromName(颜色)
    End Sub

    ''' <summary>无符号数字框可以接受的键：数字（含全角）、控制键，或 另许 这个字符。</summary>
    Public Function isNumberCharUns(ByVal 键 As Char, ByVal 另许 As Char) As Boolean
        Return Char.IsDigit(键) OrElse Char.IsControl(键) OrElse 键 = 另许
    End Function

    Public Function 全角数字转半角数字(ByVal 键 As Char) As Char
        Return ChrW(AscW(键) - 65248)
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
