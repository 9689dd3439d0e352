Partial Public Class 打印单据
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies the settings file to the note: shows or hides each field panel and sets the remark
    ''' captions, then calls 大小改变() to redo the layout. Any exception skips all later lines,
    ''' including 大小改变().
    ''' </summary>
    Sub 控件显示隐藏()
        Try

            ' Every panel reads the same "Label"/"显示" key, so all panels get one shared
            ' visibility. A blank or missing value leaves the designer setting in place. A
            ' non-blank value converts to Boolean: "True"/"False" in any case, or a number where
            ' non-zero means shown. Any other text throws and stops the method here. Each line
            ' reads the file twice, once for the check and once for the value.
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Panel1客户ID.Visible = ReadIniValue("Label", "显示", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Panel1客户编码.Visible = ReadIniValue("Label", "显示", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Panel1客户名称.Visible = ReadIniValue("Label", "显示", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Panel1联系人.Visible = ReadIniValue("Label", "显示", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Panel1手机.Visible = ReadIniValue("Label", "显示", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Panel1电话.Visible = ReadIniValue("Label", "显示", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Panel1传真.Visible = ReadIniValue("Label", "显示", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Panel1送货地址.Visible = ReadIniValue("Label", "显示", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Panel1业务员.Visible = ReadIniValue("Label", "显示", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Panel1合同编号.Visible = ReadIniValue("Label", "显示", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Panel1结账方式.Visible = ReadIniValue("Label", "显示", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Panel1送货车.Visible = ReadIniValue("Label", "显示", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Panel1单号.Visible = ReadIniValue("Label", "显示", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Panel1送货日期.Visible = ReadIniValue("Label", "显示", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Panel1备注.Visible = ReadIniValue("Label", "显示", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Panel1备注1.Visible = ReadIniValue("Label", "显示", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Panel1备注2.Visible = ReadIniValue("Label", "显示", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Panel1备注3.Visible = ReadIniValue("Label", "显示", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Panel1备注4.Visible = ReadIniValue("Label", "显示", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Panel1备注5.Visible = ReadIniValue("Label", "显示", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Panel1备注6.Visible = ReadIniValue("Label", "显示", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Panel1制表日期.Visible = ReadIniValue("Label", "显示", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Panel1制表人.Visible = ReadIniValue("Label", "显示", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Panel1状态.Visible = ReadIniValue("Label", "显示", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Panel1数量.Visible = ReadIniValue("Label", "显示", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Panel1总额.Visible = ReadIniValue("Label", "显示", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Panel1运费.Visible = ReadIniValue("Label", "显示", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Panel1优惠.Visible = ReadIniValue("Label", "显示", "", IniPath).ToString()
            ' Captions are guarded by "显示" but take their text from "内容", so a non-blank "显示" sets
            ' every remark caption to "内容", even when "内容" is blank. The captions change only when
            ' "显示" is non-blank.
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Label备注.Text = ReadIniValue("Label", "内容", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Label1备注1.Text = ReadIniValue("Label", "内容", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Label1备注2.Text = ReadIniValue("Label", "内容", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Label1备注3.Text = ReadIniValue("Label", "内容", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Label1备注4.Text = ReadIniValue("Label", "内容", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Label1备注5.Text = ReadIniValue("Label", "内容", "", IniPath).ToString()
            If ReadIniValue("Label", "显示", "", IniPath).ToString() <> "" Then Label1备注6.Text = ReadIniValue("Label", "内容", "", IniPath).ToString()
            大小改变()
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub


End Class
