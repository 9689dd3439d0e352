' Fetches a machine-specific page from a server, pulls many settings out of it by marker pairs,
' caches licence details in an encrypted local file, and then offers a version upgrade. 更新 does
' the fetch; when fetching throws twice it falls back to the cached licence file, and a valid
' cached entry jumps straight to the 注册检查 label, bypassing page parsing and downloads. The parsed
' values land in shared form fields (CustomerInfo, LicenseState, RemainingDays, HideDays and
' others) that the registration block reads afterwards. IsInsideFolder guards the list-driven
' downloads so that names taken from the page cannot resolve outside the target folder.
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Sub 更新()
        Try
            ' ServerUrl is set once, before the loop, and every later request and the notice
            ' address are built on it.
            ServerUrl = DecryptText(TextPool.Read(15688), GetKey(TextPool.Read(15756)))

            Do
                Try
                    ' MachineCode is appended to the request, so the server's answer is specific
                    ' to this machine.
                    PageText = GetWebPage(ServerUrl + DecryptText(TextPool.Read(15776), GetKey(TextPool.Read(15972))) + MachineCode)

                    If PageText.Trim = "" Or PageText.Contains(DecryptText(TextPool.Read(16064), GetKey(TextPool.Read(16116)))) = False Then

                    Else
                        Try
                            If AdminMode = True Then GoTo 跳过检查

                        Catch ex As Exception


                        End Try

                    End If

跳过检查:

                    If AdminMode = True Then
                        Dim 标志 As Boolean = False

                        标志 = ""
                    End If
                    Exit Do
                Catch ex As Exception
                    OfflineFlag = DecryptText(TextPool.Read(16136), GetKey(TextPool.Read(16164)))

                    RetryCount = RetryCount + 1     '运行次数加1
                    If RetryCount < 2 Then Continue Do


                    Do While My.Computer.FileSystem.FileExists(LicenseFilePath)
                        Dim sPath As String = My.Computer.FileSystem.ReadAllText(LicenseFilePath)
                        If sPath <> "" Then
                            sPath = DecryptText(sPath, GetKey(TextPool.Read(16184)))
                        End If

                        ' Decrypted text without the marker ends the offline path with no licence
                        ' fields set.
                        If sPath.Contains(DecryptText(TextPool.Read(16204), GetKey(TextPool.Read(16256)))) Then
                        Else
                            Exit Do
                        End If

                        Dim aryString() As String = sPath.Split("_"c)
                        ' If the first field differs, CustomerInfo is taken from it and the method
                        ' returns. If it matches and the machine code matches, a non-empty date
                        ' jumps to 注册检查 and an empty date exits. If the machine code differs, the
                        ' file is rewritten below.
                        If aryString(0).ToString.Trim = DecryptText(TextPool.Read(16276), GetKey(TextPool.Read(16304))) Then
                            If aryString(1).ToString.Trim = MachineCode Then
                                If aryString(2).ToString.Trim <> "" Then

                                    Dim 到期时间 As String = aryString(2).ToString

                                    Dim date02 As DateTime = Now
                                    Dim date01 As DateTime = Convert.ToDateTime(到期时间)
                                    Dim date03 As DateTime = Convert.ToDateTime(date02)
                                    Dim varTimeSpan As TimeSpan = date01 - date03

                                    '到期时间赋值  
                                    CustomerInfo = aryString(0).ToString.Trim      '赋值 客户信息
                                    RemainingDays = varTimeSpan.Days
                                    If CDbl(RemainingDays) > 1 Then LicenseState = DecryptText(TextPool.Read(16324), GetKey(TextPool.Read(16352)))

                                    ExtraInfo = aryString(3).ToString.Trim
                                    CustomerInfo = DecryptText(TextPool.Read(16372), GetKey(TextPool.Read(16400)))
                                    GoTo 注册检查
                                End If
                                Exit Do
                            End If

                            '到期时间赋值  
                            Dim dateTime01 As DateTime = DateTime.Now
                            ' For a different machine the entry is rewritten with this machine's
                            ' code and yesterday's date. The loop then re-reads it, finds a match
                            ' with a negative day count, and jumps to 注册检查 without setting
                            ' LicenseState.
                            Dim dateTime02 As DateTime = dateTime01.AddDays(-1)
                            Dim 昨天日期 As String = dateTime02.ToString(TextPool.Read(16420))
                            Dim 注册信息 As String = CustomerInfo.ToString & TextPool.Read(16444) & MachineCode & TextPool.Read(16450) & 昨天日期 & TextPool.Read(16456)
                            Dim 加密信息 As String = EncryptText(注册信息, GetKey(TextPool.Read(16476)))

                            ' When the encrypted text contains this pool string, nothing is
                            ' written and the loop ends instead.
                            If 加密信息.Contains(TextPool.Read(16496)) Then
                                Exit Do
                            Else
                                My.Computer.FileSystem.WriteAllText(LicenseFilePath, 加密信息, False)
                            End If
                        Else
                            CustomerInfo = aryString(0).ToString.Trim      '赋值 客户信息
                            Return
                        End If
                    Loop

                    Exit Do
                End Try
            Loop

            If PageText.Trim = "" Then
                MsgBox(DecryptText(TextPool.Read(16508), GetKey(TextPool.Read(16752))), MsgBoxStyle.OkOnly)
                Me.Close()
                Exit Try
            End If

            ' The notice page address combines ServerUrl, a path and the version shown in Label版本.
            Dim 公告地址 As String = ServerUrl & DecryptText(TextPool.Read(16772), GetKey(TextPool.Read(16928))) & Label版本.Text

            WebBrowser1tj.Navigate(公告地址)

            If PageText <> "" Then
                ' The loop always yields 0+1+…+1000 = 500500. The form is closed unless the page
                ' holds the marker and the decrypted value equals that sum. Me.Close does not stop
                ' this method, so the steps below still run.
                Dim sum As Integer = 0
                For zxs As Integer = 0 To 1000
                    sum = sum + zxs
                Next

                If PageText.Contains(DecryptText(TextPool.Read(16948), GetKey(TextPool.Read(17000)))) = False Or sum <> DecryptText(TextPool.Read(17020), GetKey(TextPool.Read(17048))) Then
                    Me.Close()
                End If
            Else
                Exit Try
            End If

            Dim sPath01 As String = ""
            sPath01 = GetBetween(TextPool.Read(17068), TextPool.Read(17088), PageText)

            Dim 内容 As String = ""
            内容 = GetBetween(TextPool.Read(17094), TextPool.Read(17114), PageText)

            Dim 更新地址 As String = ""
            更新地址 = GetBetween(TextPool.Read(17120), TextPool.Read(17158), PageText)

            Dim 网盘下载地址 As String = ""
            网盘下载地址 = GetBetween(TextPool.Read(17164), TextPool.Read(17192), PageText)

            RemoteValue1 = GetBetween(TextPool.Read(17198), TextPool.Read(17208), PageText)
            RemoteValue2 = GetBetween(TextPool.Read(17224), TextPool.Read(17242), PageText)
            CustomerInfo = GetBetween(TextPool.Read(17258), TextPool.Read(17280), PageText)
            RemoteNumber = GetBetween(TextPool.Read(17296), TextPool.Read(17330), PageText)
            LicenseState = GetBetween(TextPool.Read(17346), TextPool.Read(17368), PageText)
            RemainingDays = GetBetween(TextPool.Read(17384), TextPool.Read(17404), PageText)
            TutorialUrl = GetBetween(TextPool.Read(17410), TextPool.Read(17434), PageText)
            If TutorialUrl.Trim <> "" Then
                ToolStripStatusLabel1使用教程.Visible = True
            End If

            RemoteValue3 = GetBetween(TextPool.Read(17450), TextPool.Read(17468), PageText)
            RemoteValue4 = GetBetween(TextPool.Read(17484), TextPool.Read(17514), PageText)
            RemoteValue5 = GetBetween(TextPool.Read(17530), TextPool.Read(17566), PageText)
            RemoteValue6 = GetBetween(TextPool.Read(17582), TextPool.Read(17620), PageText)
            RemoteValue7 = GetBetween(TextPool.Read(17636), TextPool.Read(17658), PageText)
            ExtraInfo = GetBetween(TextPool.Read(17674), TextPool.Read(17704), PageText)
            RemoteValue8 = GetBetween(TextPool.Read(17720), TextPool.Read(17750), PageText)
            HideDays = GetBetween(TextPool.Read(17766), TextPool.Read(17794), PageText)

            Dim sPath02 As String = ""
            sPath02 = CustomerInfo & TextPool.Read(17810) & MachineCode & TextPool.Read(17816) & DateTime.Now.AddDays(RemainingDays).ToString(TextPool.Read(17822)) & TextPool.Read(17846) & ExtraInfo & TextPool.Read(17852)

            Dim 加密内容 As String = EncryptText(sPath02, GetKey(TextPool.Read(17866)))
            If 加密内容.Contains(TextPool.Read(17886)) Then

            Else
                My.Computer.FileSystem.WriteAllText(LicenseFilePath, 加密内容, False)
            End If

            RemoteValue9 = GetBetween(TextPool.Read(17898), TextPool.Read(17924), PageText)
            NoticeText = GetBetween(TextPool.Read(17940), TextPool.Read(17960), PageText)
            ' An empty notice blanks and hides the status label.
            If NoticeText <> "" Then
                ToolStripStatusLabel1公告.Text = NoticeText
            Else
                ToolStripStatusLabel1公告.Text = ""
                ToolStripStatusLabel1公告.Visible = False
            End If

            Dim sPath03 As String = ""
            sPath03 = GetBetween(TextPool.Read(17976), TextPool.Read(17996), PageText)

            If sPath03 <> "" Then
                WebBrowser1ad1.Navigate(sPath03)
            End If

            RemoteValue10 = GetBetween(TextPool.Read(18012), TextPool.Read(18022), PageText)
            RemoteValue11 = GetBetween(TextPool.Read(18038), TextPool.Read(18062), PageText)
            RemoteValue12 = GetBetween(TextPool.Read(18068), TextPool.Read(18088), PageText)
            RemoteValue13 = GetBetween(TextPool.Read(18094), TextPool.Read(18118), PageText)
            RemoteValue14 = GetBetween(TextPool.Read(18124), TextPool.Read(18144), PageText)
            RemoteValue15 = GetBetween(TextPool.Read(18150), TextPool.Read(18174), PageText)
            RemoteValue16 = GetBetween(TextPool.Read(18180), TextPool.Read(18200), PageText)
            RemoteValue17 = GetBetween(TextPool.Read(18206), TextPool.Read(18222), PageText)
            RemoteValue18 = GetBetween(TextPool.Read(18228), TextPool.Read(18252), PageText)
            RemoteValue19 = GetBetween(TextPool.Read(18268), TextPool.Read(18290), PageText)

            Dim sPath04 As String = ""
            ' Seven takes the first branch, so the second covers only values above 7.
            If RemainingDays <= 7 Then
                sPath04 = TextPool.Read(18306)
            ElseIf RemainingDays >= 7 Then
                sPath04 = TextPool.Read(18358)
            End If

            BackupUrl = GetBetween(TextPool.Read(18410), TextPool.Read(18424), PageText)
            TemplateUrl = GetBetween(TextPool.Read(18440), TextPool.Read(18456), PageText)
            Dim 原安装位置 As String = GetBetween(TextPool.Read(18472), TextPool.Read(18486), PageText)

            ' The folder is created before the list downloads below need it.
            If My.Computer.FileSystem.DirectoryExists(AppPath & TextPool.Read(18502)) = False Then
                My.Computer.FileSystem.CreateDirectory(AppPath & TextPool.Read(18522))
            End If

            Try
                If 原安装位置.Trim <> "" Then
                    Dim chr(0) As Char
                    chr(0) = "|"
                    ' The list is split on '|'. Each entry is downloaded from BackupUrl only when
                    ' it is missing. A failure is logged and skips the remaining entries, because
                    ' the Try wraps the whole loop.
                    Dim aryString() As String = 原安装位置.Split(chr)

                    For varI As Integer = 0 To aryString.Length - 1
                        ' Entries that resolve outside the target folder, for example through
                        ' "..", are skipped.
                        If IsInsideFolder(AppPath & TextPool.Read(18588), AppPath & TextPool.Read(18588) & aryString(varI)) = False Then Continue For
                        If My.Computer.FileSystem.FileExists(AppPath & TextPool.Read(18542) & aryString(varI)) = False Then
                            DownloadFile(BackupUrl & aryString(varI).Replace(TextPool.Read(18564), TextPool.Read(18576)), AppPath & TextPool.Read(18588) & aryString(varI))
                        End If

                    Next
                End If
            Catch ex As Exception
                WriteErrorLog(ex)
            End Try

            ForceUpdate = GetBetween(TextPool.Read(18610), TextPool.Read(18638), PageText)
            NetDiskUrl = GetBetween(TextPool.Read(18654), TextPool.Read(18688), PageText)

注册检查:

            ' This is reached either after parsing or by the jump from the offline path. A
            ' matching customer with a matching state appends the days and suffix to the title,
            ' unless HideDays is set, and marks the program registered. A matching customer in any
            ' other state shows the registration controls, and any other customer hides them.
            If CustomerInfo = DecryptText(TextPool.Read(18704), GetKey(TextPool.Read(18732))) Then
                If LicenseState = DecryptText(TextPool.Read(18752), GetKey(TextPool.Read(18780))) Then
                    If HideDays = True Then
                        Text = Text & TextPool.Read(18800) & DecryptText(sPath04, GetKey(TextPool.Read(18806)))
                    Else
                        Text = Text & TextPool.Read(18826) & RemainingDays & DecryptText(TextPool.Read(18834), GetKey(TextPool.Read(18862))) & DecryptText(sPath04, GetKey(TextPool.Read(18882)))
                    End If
                    IsRegistered = True
                Else
                    ToolStripButton1程序注册.Visible = True
                    ToolStripStatusLabel1硬盘号.Visible = True
                    输入注册码ToolStripMenuItem.Visible = True
                End If

            Else
                ToolStripButton1程序注册.Visible = False
                ToolStripStatusLabel1硬盘号.Visible = False
                程序注册ToolStripMenuItem.Visible = False

            End If

            ' In the offline case the method stops here, so nothing is downloaded and no upgrade
            ' is offered.
            If OfflineFlag = DecryptText(TextPool.Read(18902), GetKey(TextPool.Read(18930))) Then Return

            If System.IO.File.Exists(AppPath & TextPool.Read(18950)) Then
                更新地址 = 更新地址.Replace(TextPool.Read(18982), TextPool.Read(19012))
            End If

            ' Six template files are fetched from TemplateUrl, each one only when it is absent.
            Dim fmw03 As String = ""
            fmw03 = TextPool.Read(19032)
            If My.Computer.FileSystem.FileExists(AppPath & TextPool.Read(19080) & fmw03) = False Then
                DownloadFile(TemplateUrl & fmw03, AppPath & TextPool.Read(19086) & fmw03)
            End If

            fmw03 = TextPool.Read(19092)
            If My.Computer.FileSystem.FileExists(AppPath & TextPool.Read(19140) & fmw03) = False Then
                DownloadFile(TemplateUrl & fmw03, AppPath & TextPool.Read(19146) & fmw03)
            End If

            fmw03 = TextPool.Read(19152)
            If My.Computer.FileSystem.FileExists(AppPath & TextPool.Read(19178) & fmw03) = False Then
                DownloadFile(TemplateUrl & fmw03, AppPath & TextPool.Read(19184) & fmw03)
            End If

            fmw03 = TextPool.Read(19190)
            If My.Computer.FileSystem.FileExists(AppPath & TextPool.Read(19216) & fmw03) = False Then
                DownloadFile(TemplateUrl & fmw03, AppPath & TextPool.Read(19222) & fmw03)
            End If

            fmw03 = TextPool.Read(19228)
            If My.Computer.FileSystem.FileExists(AppPath & TextPool.Read(19272) & fmw03) = False Then
                DownloadFile(TemplateUrl & fmw03, AppPath & TextPool.Read(19278) & fmw03)
            End If

            fmw03 = TextPool.Read(19284)
            If My.Computer.FileSystem.FileExists(AppPath & TextPool.Read(19328) & fmw03) = False Then
                DownloadFile(TemplateUrl & fmw03, AppPath & TextPool.Read(19334) & fmw03)
            End If

            ' Any difference between versions, not only a newer one, opens the upgrade dialog.
            If sPath01 <> Label版本.Text Then
                Dim frm As New 程序升级
                frm.GroupBox1.Text = TextPool.Read(19340) & sPath01 & TextPool.Read(19358) & Label版本.Text & TextPool.Read(19376)
                frm.TextBox1.Text = 内容.Replace(TextPool.Read(19384), TextPool.Read(19400))
                If ForceUpdate Then
                    frm.Button1暂不升级.Text = TextPool.Read(19408)
                End If

                If NetDiskUrl = "" Then frm.Button2转到网盘升级.Visible = False

                Dim dr As DialogResult = frm.ShowDialog()

                ' Accepting saves the change text, update address and cloud-drive address to an
                ' ini file, then starts a helper program and closes.
                If dr = Windows.Forms.DialogResult.OK Then
                    Dim sPath As String = AppPath & TextPool.Read(19420)
                    WriteIniValue(TextPool.Read(19446), TextPool.Read(19462), 内容, sPath)

                    WriteIniValue(TextPool.Read(19470), TextPool.Read(19486), 更新地址, sPath)
                    WriteIniValue(TextPool.Read(19498), TextPool.Read(19514), 网盘下载地址, sPath)

                    Process.Start(AppPath & TextPool.Read(19524))
                    Me.Close()
                Else
                    If ForceUpdate = False Then
                    Else
                        Me.Close()
                    End If
                End If
            Else
                ' When the versions are equal, the leftover file is deleted.
                If System.IO.File.Exists(AppPath & TextPool.Read(19550)) Then System.IO.File.Delete(AppPath & TextPool.Read(19576))
            End If

        Catch ex As Exception
            WriteErrorLog(ex)
        End Try

        PageText = ""

    End Sub

    ''' <summary>
    ''' Both paths are made absolute, so ".." segments are resolved, and an empty base means the
    ''' current directory. The trailing separator stops "C:\data" from matching "C:\database\x". The
    ''' comparison ignores case, and any exception, such as invalid path characters, returns False.
    ''' </summary>
    Private Function IsInsideFolder(baseFolder As String, filePath As String) As Boolean
        Try
            Dim fullBase As String = Path.GetFullPath(If(String.IsNullOrEmpty(baseFolder), ".", baseFolder))
            If Not fullBase.EndsWith(Path.DirectorySeparatorChar.ToString()) Then fullBase &= Path.DirectorySeparatorChar
            Dim fullPath As String = Path.GetFullPath(filePath)
            Return fullPath.StartsWith(fullBase, StringComparison.OrdinalIgnoreCase)
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
