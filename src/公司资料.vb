''' <summary>
''' Edits the company-details record: on load, the first row of companydata fills the text boxes and
''' the logo picture, and saving writes every field back in one UPDATE built from the trimmed box
''' texts. The logo is kept by file name only. Choosing an image copies it into the Temp folder
''' under AppPath and puts its bare name in RichTextBox1. Both the save and the next load use that
''' name, and load rebuilds the picture path from it. A successful save closes the form, as does the
''' close button.
''' </summary>
Public Class 公司资料
    Private Sub Button1确定保存_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1确定保存.Click
        Try
            ' The button is disabled for the update. Both the success path and the Catch turn it
            ' back on, so a failed save leaves the form usable for another try.
            Button1确定保存.Enabled = False
            Dim SelectList As String = String.Empty

            Dim qq As String = TextBox1QQ.Text.Trim 'QQ、
            Dim chuanzhen As String = TextBox1传真.Text.Trim '傅真、
            Dim dizhi As String = TextBox1地址.Text.Trim '地址、
            Dim dianhua As String = TextBox1电话.Text.Trim '电话、
            Dim faren As String = TextBox1法人代表.Text.Trim '法人代表、
            ' RichTextBox1 holds only the logo's file name, set by the open-logo handler or by
            ' load, so that name is all that gets stored for the logo.
            Dim shangbiao As String = RichTextBox1.Text.Trim '公司商标、
            Dim jiancheng As String = TextBox1公司简称.Text.Trim '公司简称、
            Dim quancheng As String = TextBox1公司全称.Text.Trim '公司全称、
            Dim kaihumingcheng As String = TextBox1开户名称.Text.Trim '开户名称、
            Dim kaihuyinhang As String = TextBox1开户银行.Text.Trim '开户银行、
            Dim shuiwuhao As String = TextBox1税务号.Text.Trim '税务号、
            Dim wangzhan As String = TextBox1网站.Text.Trim '网站、
            Dim yinhangzhanghao As String = TextBox1银行帐号.Text.Trim '银行帐号、
            Dim yingwenming As String = TextBox1英文名.Text.Trim '英文名、
            Dim youxiang As String = TextBox1email.Text.Trim 'email
            Dim shouji As String = TextBox1手机.Text.Trim '手机

            ' There is no WHERE clause: the schema keeps companydata as a single record.
            SelectList = "update companydata set qq='" + SqlText(qq) + "',傅真='" + SqlText(chuanzhen) + "',地址='" + SqlText(dizhi) + "',电话='" + SqlText(dianhua) + "',法人='" + SqlText(faren) + "',公司商标='" + SqlText(shangbiao) + "',公司简称='" + SqlText(jiancheng) + "',公司全称='" + SqlText(quancheng) + "',开户名称='" + SqlText(kaihumingcheng) + "',开户银行='" + SqlText(kaihuyinhang) + "',税务号='" + SqlText(shuiwuhao) + "',网站='" + SqlText(wangzhan) + "',银行帐户='" + SqlText(yinhangzhanghao) + "',英文名='" + SqlText(yingwenming) + "',Email='" + SqlText(youxiang) + "',mobile='" + SqlText(shouji) + "'"
            ' If this throws, the success message and Me.Close are skipped. The Catch passes the
            ' exception to 错误处理 and leaves the form open with the edits kept.
            SQL执行(SelectList)
            提示信息("资料保存成功")

            Button1确定保存.Enabled = True
            Me.Close()
        Catch ex As Exception
            Button1确定保存.Enabled = True
            错误处理(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a '...' SQL literal; for example,
    ''' O'Neil becomes O''Neil. No other character is changed.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return value.Replace("'", "''")
    End Function

    Private Sub Button1打开商标_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1打开商标.Click
        Try
            Dim OpenFileDialog1 As New OpenFileDialog '实例化对象
            OpenFileDialog1.Title = "打开文件" '对话框标题
            OpenFileDialog1.Filter = "PDF格式(*.jpg|*.*" '对话框文件类型
            OpenFileDialog1.ShowDialog() '显示对话框
            ' The ShowDialog result is not checked. An empty FileName, as after a cancel with
            ' nothing chosen, is what skips the copy.
            If (OpenFileDialog1.FileName.Length) <> 0 Then '判断是否选择了文件
                PictureBox1公司商标.ImageLocation = OpenFileDialog1.FileName '在图片控件显示图片
                ' Only the bare name is kept: D:\img\logo.png becomes logo.png and is copied to
                ' AppPath\Temp\logo.png.
                Dim wenjianming As String = System.IO.Path.GetFileName(OpenFileDialog1.FileName)
                Dim saveFile As String = AppPath + "\Temp\" + wenjianming
                ' CopyFile does not overwrite by default and throws if the target exists, so an
                ' old copy is deleted first. Files with the same name from different folders
                ' replace each other. A file picked from the Temp folder itself is kept as it is.
                Dim 已在Temp As Boolean = String.Equals(System.IO.Path.GetFullPath(OpenFileDialog1.FileName), System.IO.Path.GetFullPath(saveFile), StringComparison.OrdinalIgnoreCase)
                If My.Computer.FileSystem.FileExists(saveFile) AndAlso Not 已在Temp Then
                    System.IO.File.Delete(saveFile)
                End If
                If Not 已在Temp Then My.Computer.FileSystem.CopyFile(OpenFileDialog1.FileName, saveFile)
                ' This only changes the box; the database gets the new name when the save button
                ' is pressed.
                RichTextBox1.Text = wenjianming
            End If
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Private Sub 关闭(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1关闭窗口.Click
        Try
            Me.Close()
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub

    Private Sub 公司资料_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim dt As DataTable = 查询表("select * from companydata")
            ' With no row the boxes stay empty, and a later save's UPDATE would match no rows.
            If dt.Rows.Count > 0 Then
                TextBox1QQ.Text = dt.Rows(0)("qq").ToString.Trim
                TextBox1传真.Text = dt.Rows(0)("傅真").ToString.Trim
                TextBox1地址.Text = dt.Rows(0)("地址").ToString.Trim
                TextBox1电话.Text = dt.Rows(0)("电话").ToString.Trim
                TextBox1法人代表.Text = dt.Rows(0)("法人").ToString.Trim
                RichTextBox1.Text = dt.Rows(0)("公司商标").ToString.Trim
                ' The path is rebuilt from the stored name in the same Temp folder the open-logo
                ' handler copies into.
                PictureBox1公司商标.ImageLocation = AppPath + "\Temp\" + dt.Rows(0)("公司商标").ToString.Trim
                TextBox1公司简称.Text = dt.Rows(0)("公司简称").ToString.Trim
                TextBox1公司全称.Text = dt.Rows(0)("公司全称").ToString.Trim
                TextBox1开户名称.Text = dt.Rows(0)("开户名称").ToString.Trim
                TextBox1开户银行.Text = dt.Rows(0)("开户银行").ToString.Trim
                TextBox1税务号.Text = dt.Rows(0)("税务号").ToString.Trim
                TextBox1网站.Text = dt.Rows(0)("网站").ToString.Trim
                TextBox1银行帐号.Text = dt.Rows(0)("银行帐户").ToString.Trim
                TextBox1英文名.Text = dt.Rows(0)("英文名").ToString.Trim
                TextBox1email.Text = dt.Rows(0)("Email").ToString.Trim
                TextBox1手机.Text = dt.Rows(0)("mobile").ToString.Trim
                ' Moves the caret to the end of the full-name text.
                TextBox1公司全称.SelectionStart = TextBox1公司全称.Text.Length
            End If
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub
End Class
