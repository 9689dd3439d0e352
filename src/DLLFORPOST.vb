''' <summary>
''' 产品分类的网络接口：把相对地址（如 "添加产品分类.php?分类名=…&amp;父id=…"）POST 到配置中的分类服务器，给出它的回答。
''' 服务器的基地址是配置文件 [产品分类服务器] 地址=，默认是本机。
''' </summary>
Public Module DLLFORPOST

    Public ReadOnly Property 服务器地址 As String
        Get
            Return ReadIniValue("产品分类服务器", "地址", "http://127.0.0.1:8765/", IniPath)
        End Get
    End Property

    Public Function 接口POST返回字符串(ByVal 相对地址 As String) As String
        Using 客户端 As New Net.WebClient
            客户端.Encoding = Text.Encoding.UTF8
            Return 客户端.UploadString(New Uri(New Uri(服务器地址), 相对地址), "POST", "")
        End Using
    End Function

End Module
