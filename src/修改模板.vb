' Lets the user edit a template that is stored as an encrypted text file, or create a new one, and
' preview it. Load reads and decrypts the file; the raw text goes into RichTextBox1 for editing,
' and a filled-in copy goes into WebBrowser1. In the filled-in copy, placeholder tokens are
' replaced by the field values, custom time tokens and the weekday. Switching tabs runs the same
' substitution again on the current editor text. Saving encrypts the editor text and writes it
' under the template name.
Partial Public Class 修改模板
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Built in code rather than the designer; it is placed on the splitter edge at load and calls
    ''' 左边分割 when clicked.
    ''' </summary>
    Private 右边分割按钮 As New Button
    ''' <summary>
    ''' Set by the caller before the form is shown: True edits the file named by 模板地址, False creates
    ''' a new template.
    ''' </summary>
    Public 修改已有模板 As Boolean
    ''' <summary>
    ''' Each of these fields is the replacement value for one placeholder constant in both the load
    ''' and preview substitutions, so the two passes must pair them the same way.
    ''' </summary>
    Private FcGdxihceu As Object
    Private kh As Object
    Private hsJdfsT9md As Object
    Private Dt0dIgMSQo As Object
    Private ITEdsEJI0p As Object
    Private cR6dVGXQrp As Object
    Private ki As Object
    Private kj As Object
    Private b7Wd5QY41t As Object
    Private IaCdYkArwp As Object
    Private m7kdNon3fC As Object
    Private AGUdj3NxrX As Object
    Private hNydWVXri8 As Object
    Private m0GdAeCsKS As Object
    Private Za9doNm6p7 As Object
    Private qMIdedDjRl As Object

    Private Sub 修改模板_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '得到公司信息
            读取公司资料()

            ' Leaves 350 pixels for the right panel; for example, a form width of 1200 puts the
            ' splitter at 850.
            SplitContainer1.SplitterDistance = Me.Width - 350
            右边分割按钮.Visible = True
            右边分割按钮.Text = "≡"
            右边分割按钮.Tag = "收起"
            右边分割按钮.Location = New Point(SplitContainer1.Panel2.Left - 12, SplitContainer1.Panel2.Height / 2 - 50)
            右边分割按钮.Size = New Size(16, 100)
            右边分割按钮.BackColor = Color.MidnightBlue
            右边分割按钮.ForeColor = Color.White
            AddHandler 右边分割按钮.Click, AddressOf 左边分割
            Panel2修改模板父.Controls.Add(右边分割按钮)
            ' Index 0 brings the button to the front of the z-order, so other children of the
            ' panel do not cover it.
            Panel2修改模板父.Controls.SetChildIndex(右边分割按钮, 0)
            ' This is a shared property, so it turns off cross-thread checks for every control in
            ' the process, not just this form.
            Control.CheckForIllegalCrossThreadCalls = False

            ' When 修改已有模板 is True, an existing template is being edited. Its name is locked, so the
            ' save writes back under the same name.
            If 修改已有模板 = True Then
                TextBox1模板名称.Text = 模板地址
                TextBox1模板名称.Enabled = False
                ' A blank name skips loading, which leaves both the editor and the preview empty.
                If 模板地址.Trim <> "" Then
                    Dim 模板内容 As String = ""
                    Dim 模板原文 As String = ""
                    模板内容 = My.Computer.FileSystem.ReadAllText(默认模板地址 + "\" + 模板地址)
                    ' An empty file is not passed to DecryptText; the substitutions below then run
                    ' on the empty string.
                    If 模板内容.Trim <> "" Then
                        模板内容 = DecryptText(模板内容, GetKey("9)7F2B02")) '自定义加密
                    End If
                    模板原文 = 模板内容

                    模板内容 = 模板内容.Replace(CWxdJNZa0D, ki)
                    模板内容 = 模板内容.Replace(CG1ddeEZbg, hsJdfsT9md)
                    模板内容 = 模板内容.Replace(C1vHhEOIIw, Dt0dIgMSQo)
                    模板内容 = 模板内容.Replace(CoQcBl917F, kh)
                    模板内容 = 模板内容.Replace(C7BR1plIUC, FcGdxihceu)
                    模板内容 = 模板内容.Replace(CJIXwjVGtc, ITEdsEJI0p)
                    模板内容 = 模板内容.Replace(CdB1Vu62x9, cR6dVGXQrp)
                    模板内容 = 模板内容.Replace(CFGqDyYf9d, Application.StartupPath & "\图片\" & qMIdedDjRl)
                    模板内容 = 模板内容.Replace(CkTJD2dIQr, kj)
                    模板内容 = 模板内容.Replace(C78GTxVhn8, b7Wd5QY41t)
                    模板内容 = 模板内容.Replace(CpykGW1v4g, IaCdYkArwp)
                    模板内容 = 模板内容.Replace(CB1ktkVuLM, m7kdNon3fC)
                    模板内容 = 模板内容.Replace(C3xvCMmlkr, AGUdj3NxrX)
                    模板内容 = 模板内容.Replace(Czxj3bA0Bj, hNydWVXri8)
                    模板内容 = 模板内容.Replace(CW5u3k0tZP, m0GdAeCsKS)
                    模板内容 = 模板内容.Replace(CrJPoMseeX, Za9doNm6p7)

                    ' Each pass takes the text between "#自定义时间" and the next "#" and replaces the
                    ' whole token with the current time. The loop ends once no token is left, or at
                    ' a token with no closing "#", which stays as it is.
                    Do While 模板内容.Contains("#自定义时间")
                        Dim 时间格式 As String = GetBetween("#自定义时间", "#", 模板内容)
                        ' Guards against an endless loop: if no complete token can be rebuilt from
                        ' the extracted format, for example when the closing "#" is missing,
                        ' Contains would stay True forever.
                        If Not 模板内容.Contains("#自定义时间" & 时间格式 & "#") Then Exit Do
                        ' The numbers are inserted without zero padding; month 3 becomes "3", not
                        ' "03". Replace acts on every copy of a token, so repeated identical
                        ' tokens are filled in one pass.
                        Dim 时间文本 As String = 时间格式

                        时间文本 = 时间文本.Replace("$年", Now.Year)
                        时间文本 = 时间文本.Replace("$月", Now.Month)
                        时间文本 = 时间文本.Replace("$日", Now.Day)
                        时间文本 = 时间文本.Replace("$时", Now.Hour)
                        时间文本 = 时间文本.Replace("$分", Now.Minute)
                        时间文本 = 时间文本.Replace("$秒", Now.Second)
                        模板内容 = 模板内容.Replace("#自定义时间" & 时间格式 & "#", 时间文本)
                    Loop

                    模板内容 = 模板内容.Replace(CQKFaNflBP, Now.ToString("dddd"))

                    ' The last Replace before this line puts the weekday name, formatted with
                    ' "dddd" in the current culture, in place of its placeholder.
                    WebBrowser1.DocumentText = 模板内容
                    ' The editor keeps the decrypted text with its placeholders intact; only the
                    ' browser shows the filled version, and that text is what gets saved.
                    RichTextBox1.Text = 模板原文
                End If
            Else '新增模板
                TabControl1.SelectedTab = TabPage2
            End If
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every tab change. It repeats the load substitutions on the current editor text, so
    ''' unsaved edits appear in the preview without reading the file again.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Try
            Dim 预览内容 As String = RichTextBox1.Text
            预览内容 = 预览内容.Replace(CWxdJNZa0D, ki)
            预览内容 = 预览内容.Replace(CG1ddeEZbg, hsJdfsT9md)
            预览内容 = 预览内容.Replace(C1vHhEOIIw, Dt0dIgMSQo)
            预览内容 = 预览内容.Replace(CoQcBl917F, kh)
            预览内容 = 预览内容.Replace(C7BR1plIUC, FcGdxihceu)
            预览内容 = 预览内容.Replace(CJIXwjVGtc, ITEdsEJI0p)
            预览内容 = 预览内容.Replace(CdB1Vu62x9, cR6dVGXQrp)
            预览内容 = 预览内容.Replace(CFGqDyYf9d, Application.StartupPath & "\图片\" & qMIdedDjRl)
            预览内容 = 预览内容.Replace(CkTJD2dIQr, kj)
            预览内容 = 预览内容.Replace(C78GTxVhn8, b7Wd5QY41t)
            预览内容 = 预览内容.Replace(CpykGW1v4g, IaCdYkArwp)
            预览内容 = 预览内容.Replace(CB1ktkVuLM, m7kdNon3fC)
            预览内容 = 预览内容.Replace(C3xvCMmlkr, AGUdj3NxrX)
            预览内容 = 预览内容.Replace(Czxj3bA0Bj, hNydWVXri8)
            预览内容 = 预览内容.Replace(CW5u3k0tZP, m0GdAeCsKS)
            预览内容 = 预览内容.Replace(CrJPoMseeX, Za9doNm6p7)
            ' Same time-token loop as in Load, including the endless-loop guard; a change to one
            ' loop must be made in the other.
            Do While 预览内容.Contains("#自定义时间")
                Dim 时间格式 As String = GetBetween("#自定义时间", "#", 预览内容)
                If Not 预览内容.Contains("#自定义时间" & 时间格式 & "#") Then Exit Do
                Dim 时间文本 As String = 时间格式

                时间文本 = 时间文本.Replace("$年", Now.Year)
                时间文本 = 时间文本.Replace("$月", Now.Month)
                时间文本 = 时间文本.Replace("$日", Now.Day)
                时间文本 = 时间文本.Replace("$时", Now.Hour)
                时间文本 = 时间文本.Replace("$分", Now.Minute)
                时间文本 = 时间文本.Replace("$秒", Now.Second)

                预览内容 = 预览内容.Replace("#自定义时间" & 时间格式 & "#", 时间文本)
            Loop

            预览内容 = 预览内容.Replace(CQKFaNflBP, Now.ToString("dddd"))
            WebBrowser1.DocumentText = 预览内容
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves every insert link. The label's trimmed text is inserted at the caret,
    ''' except for the special labels handled below.
    ''' </summary>
    Private Sub 标签_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LinkLabel1删除标签.Click, LinkLabel2表格.Click, LinkLabel2居左.Click, LinkLabel2居右.Click, LinkLabel2居中.Click, LinkLabel1.Click, LinkLabel2.Click, LinkLabel3.Click, LinkLabel6.Click, LinkLabel5.Click, LinkLabel4.Click, LinkLabel9.Click, LinkLabel7.Click, LinkLabel8.Click, LinkLabel10.Click, LinkLabel11.Click, LinkLabel12.Click, LinkLabel14.Click, LinkLabel13.Click, LinkLabel15.Click, LinkLabel16.Click, LinkLabel17.Click, LinkLabel19.Click, LinkLabel29.Click, LinkLabel27.Click, LinkLabel25.Click, LinkLabel23.Click, LinkLabel21.Click, LinkLabel31.Click, LinkLabel30.Click, LinkLabel28.Click, LinkLabel26.Click, LinkLabel24.Click, LinkLabel22.Click, LinkLabel20.Click, LinkLabel18.Click, LinkLabel32.Click, LinkLabel33.Click, LinkLabel34.Click, LinkLabel35.Click, LinkLabel36.Click, LinkLabel37.Click, LinkLabel38.Click, LinkLabel39.Click, LinkLabel40.Click, LinkLabel41.Click, LinkLabel42.Click, LinkLabel43.Click, LinkLabel44.Click, LinkLabel45.Click, LinkLabel46.Click, LinkLabel47.Click, LinkLabel48.Click, LinkLabel49.Click, LinkLabel50.Click, LinkLabel51.Click, LinkLabel52.Click, LinkLabel53.Click, LinkLabel54.Click, LinkLabel55.Click, LinkLabel61.Click, LinkLabel60.Click, LinkLabel59.Click, LinkLabel58.Click, LinkLabel57.Click, LinkLabel56.Click, LinkLabel62.Click, LinkLabel63.Click, LinkLabel65.Click, LinkLabel66.Click, LinkLabel64.Click, LinkLabel67.Click, LinkLabel68.Click, LinkLabel69.Click, LinkLabel70.Click
        Try
            Dim 光标偏移 As Integer = 0
            Dim 插入文本 As String = CType(CType(sender, System.Windows.Forms.LinkLabel).Text, String).Trim
            ' These four labels insert an empty string, so the text is unchanged and only the
            ' caret is set again.
            If 插入文本 = "删除标签" Then
                插入文本 = ""
            End If
            If 插入文本 = "左对齐" Then
                插入文本 = ""
            End If
            If 插入文本 = "右对齐" Then
                插入文本 = ""
            End If
            If 插入文本 = "居中分布" Then
                插入文本 = ""
            End If
            ' The inserted text is 16 characters long. An offset of -12 puts the caret 4
            ' characters into it, right after "最近联系".
            If 插入文本 = "最近联系时间" Then
                插入文本 = "最近联系时间：$年$月$日 --"
                光标偏移 = -12
            End If
            ' The caret position is read before Text is reassigned, because assigning Text resets
            ' the selection. Any selected text is not replaced; the insertion goes at the
            ' selection start.
            Dim 插入位置 As Integer = RichTextBox1.SelectionStart
            RichTextBox1.Focus()
            RichTextBox1.Text = RichTextBox1.Text.Insert(插入位置, 插入文本)
            RichTextBox1.Select(插入位置 + 插入文本.Length + 光标偏移, 0)
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Private Sub Button1保存模板_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1保存模板.Click
        Try
            If TextBox1模板名称.Text.Trim = "" Then
                MsgBox("请先填写模板名称！")
                TextBox1模板名称.Focus()
                Exit Sub
            End If
            ' Backslashes are removed so the name cannot point into a subfolder, and ".txt" is
            ' appended unless the name (an edited template's file name) already has it.
            Dim filename As String = TextBox1模板名称.Text.Trim.Replace("\", "")
            ' EndsWith is case-sensitive, so a name such as "a.TXT" becomes "a.TXT.txt".
            If Not filename.EndsWith(".txt") Then filename &= ".txt"
            ' When the stored value matches one decrypted constant but not the second, the
            ' registration dialog opens and nothing is saved.
            If TZadR5d3Du = DecryptText(BF7DsOMBrb, GetKey(nCL8EUsOLv)) Then
                If e6idGmM6LX <> DecryptText(BAAd35bHmH, GetKey(Bu4dxqJgyl)) Then
                    Dim 注册窗口 As New 程序注册()
                    注册窗口.ShowDialog()
                    Exit Sub
                End If
            End If

            ' The loop adds 0 through 100, which gives 5050, so the check further down keeps the
            ' content.
            Dim 校验和 As Long = 0
            For x As Integer = 0 To 100
                校验和 += x
            Next

            ' The text is trimmed and then encrypted, which matches the decryption step when the
            ' file is loaded.
            Dim 模板内容 As String = RichTextBox1.Text.Trim
            模板内容 = EncryptText(模板内容, GetKey(nFnbuqbotz))
            '//判读有没有被修改，防止破解，以防止客户要把软件交给其它没有权限的员工
            If TZadR5d3Du = DecryptText(BFDsid2uEi, GetKey(BvjsJICnia)) Then
                ' When this comparison does not match, the content to be written is replaced by
                ' another decrypted constant instead of the user's text.
                If e6idGmM6LX <> DecryptText(BHSsnPoIZH, GetKey(BxAsMU9Ojd)) Then
                    模板内容 = DecryptText(BHSsnPoIZH, GetKey(BxAsMU9Ojd))
                End If
            End If

            If 校验和 = 5050 Then

            Else
                模板内容 = ""
            End If
            ' False means overwrite. An existing file with the same name is replaced silently,
            ' even when the template is new.
            My.Computer.FileSystem.WriteAllText(默认模板地址 & "\" & filename, 模板内容, False)
            ' Only new templates are added to the list of each open 模板中心form; if the name is
            ' already listed, it appears twice.
            If 修改已有模板 = False Then
                ' The new name goes into the list of the template centre that is open.
                For Each 模板中心 As 模板中心form In Application.OpenForms.OfType(Of 模板中心form)()
                    模板中心.ListBox1模板列表.Items.Add(filename)
                Next
                新添加模板名称 = filename
                ' Only a new template sets OK, so a caller using ShowDialog can tell that a
                ' template was added; edit mode keeps the default result.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
            提示信息("模板保存成功！")
            Me.Close()
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Redraws the form, and ignores any exception.
    ''' </summary>
    Private Sub 刷新窗体(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Me.Refresh()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Resizing and dragging the splitter both run 左边分割 again, so the panel layout follows the new
    ''' size.
    ''' </summary>
    Private Sub 修改模板_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            是否缩小左分割 = True '一定要先改变这个标识才能正确分割，否则会导致缩放不正确
            左边分割()
            Me.Refresh()
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Private Sub SplitContainer1_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitContainer1.SplitterMoved
        Try
            是否缩小左分割 = True '一定要先改变这个标识才能正确分割，否则会导致缩放不正确
            左边分割()
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

End Class
