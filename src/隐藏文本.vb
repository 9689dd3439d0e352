' 这个文件不含任何被隐藏的文字。
' 程序把自己的一部分文字（网址、标记、提示、列名、SQL）藏在下面这些调用之后，那张文字表不在仓库中。
' 这里给每个这样的名字一个空文本，调用保持原样；依赖这些文字的功能因此得不到结果。

Public Module TextPool
    Public Function Read(ByVal 编号 As Integer) As String
        Return ""
    End Function
End Module

Public Module WorkVAR
    ''' <summary>本机名与当前用户名。</summary>
    Public Gcomputername As String = Environment.MachineName
    Public Gusername As String = Environment.UserName

    Public Function DecodeText(ByVal 文本 As String) As String
        Return ""
    End Function

    Public Function GetValue(ByVal 值 As String, ByVal 密文 As String) As String
        Return ""
    End Function
End Module

Public Module fYu9Z4pImAiesXcCVE
    Public Function o44dmqrmX(ByVal 编号 As Integer) As String
        Return ""
    End Function
End Module

Public Module P
    Public Function DM(ByVal 编号 As Integer) As String
        Return ""
    End Function
End Module

Public Module 变量集
    Public Function 即时信息提示(ByVal 编号 As Integer) As String
        Return ""
    End Function
End Module

Public Module 文件操作和软件设置
    Public ReadOnly 关键字与突破_按息 As String = ""
    Public ReadOnly 关键字与突破_发生 As String = ""
End Module
