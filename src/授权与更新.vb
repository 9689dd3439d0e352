Imports System.IO
Imports System.Security.Cryptography

''' <summary>
''' 注册、公告与升级检查（Form1.更新）所用的全局值与网络函数。
''' 注册状态只由 更新() 按授权服务器的回答设置。
''' </summary>
Public Module 授权与更新

    Public ServerUrl As String = ""
    Public PageText As String = ""
    Public CustomerInfo As String = ""
    Public LicenseState As String = ""
    Public ExtraInfo As String = ""
    Public OfflineFlag As String = ""
    Public TutorialUrl As String = ""
    Public NoticeText As String = ""
    Public NetDiskUrl As String = ""
    Public BackupUrl As String = ""
    Public TemplateUrl As String = ""
    Public RemoteNumber As String = ""
    Public RemoteValue1, RemoteValue2, RemoteValue3, RemoteValue4, RemoteValue5, RemoteValue6, RemoteValue7, RemoteValue8, RemoteValue9, RemoteValue10 As String
    Public RemoteValue11, RemoteValue12, RemoteValue13, RemoteValue14, RemoteValue15, RemoteValue16, RemoteValue17, RemoteValue18, RemoteValue19 As String
    ''' <summary>剩余天数，来自注册文件或服务器页面的文字。</summary>
    Public RemainingDays As String = "0"
    Public HideDays As String = ""
    Public ForceUpdate As String = ""
    Public AdminMode As Boolean = False
    Public RetryCount As Integer = 0
    Public IsRegistered As Boolean = False

    ''' <summary>本机的机器码。</summary>
    Public ReadOnly Property MachineCode As String
        Get
            Using h As MD5 = MD5.Create()
                Dim 值 As Byte() = h.ComputeHash(Text.Encoding.UTF8.GetBytes(Environment.MachineName & "|" & Environment.OSVersion.ToString))
                Return BitConverter.ToString(值, 0, 8).Replace("-", "")
            End Using
        End Get
    End Property

    ''' <summary>加密保存的注册文件。</summary>
    Public ReadOnly Property LicenseFilePath As String
        Get
            Return Path.Combine(AppPath, "注册信息.dat")
        End Get
    End Property

    ''' <summary>取一个网页的文字；地址不对或没有回答时抛出异常。</summary>
    Public Function GetWebPage(ByVal 地址 As String) As String
        Using 客户端 As New Net.WebClient
            客户端.Encoding = Text.Encoding.UTF8
            Return 客户端.DownloadString(New Uri(地址, UriKind.Absolute))
        End Using
    End Function

    ''' <summary>把网上的一个文件下载到本地。</summary>
    Public Sub DownloadFile(ByVal 地址 As String, ByVal 本地文件 As String)
        Using 客户端 As New Net.WebClient
            客户端.DownloadFile(New Uri(地址, UriKind.Absolute), 本地文件)
        End Using
    End Sub

End Module
