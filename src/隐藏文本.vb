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

''' <summary>修改模板的打乱了名字的常量（模板标记、密钥名、注册比较值）。</summary>
Public Module 修改模板常量
    Public Const BAAd35bHmH As String = "", BF7DsOMBrb As String = "", BFDsid2uEi As String = "", BHSsnPoIZH As String = "", Bu4dxqJgyl As String = "", BvjsJICnia As String = "", BxAsMU9Ojd As String = ""
    Public Const C1vHhEOIIw As String = "", C3xvCMmlkr As String = "", C78GTxVhn8 As String = "", C7BR1plIUC As String = "", CB1ktkVuLM As String = "", CFGqDyYf9d As String = "", CG1ddeEZbg As String = ""
    Public Const CJIXwjVGtc As String = "", CQKFaNflBP As String = "", CW5u3k0tZP As String = "", CWxdJNZa0D As String = "", CdB1Vu62x9 As String = "", CkTJD2dIQr As String = "", CoQcBl917F As String = ""
    Public Const CpykGW1v4g As String = "", CrJPoMseeX As String = "", Czxj3bA0Bj As String = "", TZadR5d3Du As String = "", e6idGmM6LX As String = "", nCL8EUsOLv As String = "", nFnbuqbotz As String = ""
End Module
