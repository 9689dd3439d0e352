' Sets up the printable note form from saved settings. Each field panel's visibility and each
' remark caption is read from section 配置 of the INI file at IniPath, and the form then redoes its
' layout through 大小改变. The whole job is one pass in 控件显示隐藏 that changes only the form's own
' designer controls, so those controls must already exist when it is called. Panels are set first,
' captions second, and 大小改变 runs last so it sees every change. Failures go to 错误处理 rather than to
' the caller.
Partial Public Class 打印单据
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies the layout settings to the note: shows or hides each field panel and sets the remark
    ''' captions, then calls 大小改变() to redo the layout. Any exception skips all later lines,
    ''' including 大小改变().
    ''' </summary>
    Sub 控件显示隐藏()
        ' Each key is read twice: once for the blank test and once for the assignment. The file is
        ' therefore consulted two times per setting, and the control takes whatever the second
        ' read returns.
        Try

            ' Each panel and remark caption reads the key that Form2_版面控件设置 writes in section 配置. A
            ' blank or missing value leaves the designer setting in place. A non-blank value converts
            ' to Boolean: "True"/"False" in any case, or a number where non-zero means shown. Any other
            ' text throws and stops the method here.
            If ReadIniValue("配置", "客户ID", "", IniPath).ToString() <> "" Then Panel1客户ID.Visible = ReadIniValue("配置", "客户ID", "", IniPath).ToString()
            If ReadIniValue("配置", "客户编码", "", IniPath).ToString() <> "" Then Panel1客户编码.Visible = ReadIniValue("配置", "客户编码", "", IniPath).ToString()
            If ReadIniValue("配置", "客户名称", "", IniPath).ToString() <> "" Then Panel1客户名称.Visible = ReadIniValue("配置", "客户名称", "", IniPath).ToString()
            If ReadIniValue("配置", "联系人", "", IniPath).ToString() <> "" Then Panel1联系人.Visible = ReadIniValue("配置", "联系人", "", IniPath).ToString()
            If ReadIniValue("配置", "手机", "", IniPath).ToString() <> "" Then Panel1手机.Visible = ReadIniValue("配置", "手机", "", IniPath).ToString()
            If ReadIniValue("配置", "电话", "", IniPath).ToString() <> "" Then Panel1电话.Visible = ReadIniValue("配置", "电话", "", IniPath).ToString()
            If ReadIniValue("配置", "传真", "", IniPath).ToString() <> "" Then Panel1传真.Visible = ReadIniValue("配置", "传真", "", IniPath).ToString()
            If ReadIniValue("配置", "送货地址", "", IniPath).ToString() <> "" Then Panel1送货地址.Visible = ReadIniValue("配置", "送货地址", "", IniPath).ToString()
            If ReadIniValue("配置", "业务员", "", IniPath).ToString() <> "" Then Panel1业务员.Visible = ReadIniValue("配置", "业务员", "", IniPath).ToString()
            If ReadIniValue("配置", "合同编号", "", IniPath).ToString() <> "" Then Panel1合同编号.Visible = ReadIniValue("配置", "合同编号", "", IniPath).ToString()
            ' Here the key is spelled 结帐方式 while the panel is Panel1结账方式, so renaming one does not
            ' carry over to the other. Any tool that writes this key must use the 帐 spelling.
            If ReadIniValue("配置", "结帐方式", "", IniPath).ToString() <> "" Then Panel1结账方式.Visible = ReadIniValue("配置", "结帐方式", "", IniPath).ToString()
            If ReadIniValue("配置", "送货车", "", IniPath).ToString() <> "" Then Panel1送货车.Visible = ReadIniValue("配置", "送货车", "", IniPath).ToString()
            ' Panels are changed one at a time in this order. If a value such as "yes" fails to
            ' convert at 单号, the panels above it keep their new visibility and the ones below keep
            ' their current one.
            If ReadIniValue("配置", "单号", "", IniPath).ToString() <> "" Then Panel1单号.Visible = ReadIniValue("配置", "单号", "", IniPath).ToString()
            If ReadIniValue("配置", "送货日期", "", IniPath).ToString() <> "" Then Panel1送货日期.Visible = ReadIniValue("配置", "送货日期", "", IniPath).ToString()
            ' A remark panel's visibility key is 备注 (or 备注1 to 备注6), but its caption key is
            ' 自定义_备注. Hiding a remark and renaming it are separate settings, and a caption is
            ' still written when its panel is hidden.
            If ReadIniValue("配置", "备注", "", IniPath).ToString() <> "" Then Panel1备注.Visible = ReadIniValue("配置", "备注", "", IniPath).ToString()
            If ReadIniValue("配置", "备注1", "", IniPath).ToString() <> "" Then Panel1备注1.Visible = ReadIniValue("配置", "备注1", "", IniPath).ToString()
            If ReadIniValue("配置", "备注2", "", IniPath).ToString() <> "" Then Panel1备注2.Visible = ReadIniValue("配置", "备注2", "", IniPath).ToString()
            If ReadIniValue("配置", "备注3", "", IniPath).ToString() <> "" Then Panel1备注3.Visible = ReadIniValue("配置", "备注3", "", IniPath).ToString()
            If ReadIniValue("配置", "备注4", "", IniPath).ToString() <> "" Then Panel1备注4.Visible = ReadIniValue("配置", "备注4", "", IniPath).ToString()
            If ReadIniValue("配置", "备注5", "", IniPath).ToString() <> "" Then Panel1备注5.Visible = ReadIniValue("配置", "备注5", "", IniPath).ToString()
            If ReadIniValue("配置", "备注6", "", IniPath).ToString() <> "" Then Panel1备注6.Visible = ReadIniValue("配置", "备注6", "", IniPath).ToString()
            If ReadIniValue("配置", "制表日期", "", IniPath).ToString() <> "" Then Panel1制表日期.Visible = ReadIniValue("配置", "制表日期", "", IniPath).ToString()
            If ReadIniValue("配置", "制表人", "", IniPath).ToString() <> "" Then Panel1制表人.Visible = ReadIniValue("配置", "制表人", "", IniPath).ToString()
            If ReadIniValue("配置", "状态", "", IniPath).ToString() <> "" Then Panel1状态.Visible = ReadIniValue("配置", "状态", "", IniPath).ToString()
            If ReadIniValue("配置", "数量", "", IniPath).ToString() <> "" Then Panel1数量.Visible = ReadIniValue("配置", "数量", "", IniPath).ToString()
            If ReadIniValue("配置", "总额", "", IniPath).ToString() <> "" Then Panel1总额.Visible = ReadIniValue("配置", "总额", "", IniPath).ToString()
            If ReadIniValue("配置", "运费", "", IniPath).ToString() <> "" Then Panel1运费.Visible = ReadIniValue("配置", "运费", "", IniPath).ToString()
            ' This is the last visibility setting. The caption assignments below do not depend on
            ' any panel's state.
            If ReadIniValue("配置", "优惠", "", IniPath).ToString() <> "" Then Panel1优惠.Visible = ReadIniValue("配置", "优惠", "", IniPath).ToString()
            ' A remark caption changes only when its saved text is not blank.
            If ReadIniValue("配置", "自定义_备注", "", IniPath).ToString() <> "" Then Label备注.Text = ReadIniValue("配置", "自定义_备注", "", IniPath).ToString()
            ' The first caption label is Label备注, and the rest are Label1备注1 to Label1备注6. Each
            ' one pairs with the key 自定义_ followed by the matching remark name.
            If ReadIniValue("配置", "自定义_备注1", "", IniPath).ToString() <> "" Then Label1备注1.Text = ReadIniValue("配置", "自定义_备注1", "", IniPath).ToString()
            If ReadIniValue("配置", "自定义_备注2", "", IniPath).ToString() <> "" Then Label1备注2.Text = ReadIniValue("配置", "自定义_备注2", "", IniPath).ToString()
            If ReadIniValue("配置", "自定义_备注3", "", IniPath).ToString() <> "" Then Label1备注3.Text = ReadIniValue("配置", "自定义_备注3", "", IniPath).ToString()
            If ReadIniValue("配置", "自定义_备注4", "", IniPath).ToString() <> "" Then Label1备注4.Text = ReadIniValue("配置", "自定义_备注4", "", IniPath).ToString()
            If ReadIniValue("配置", "自定义_备注5", "", IniPath).ToString() <> "" Then Label1备注5.Text = ReadIniValue("配置", "自定义_备注5", "", IniPath).ToString()
            ' 大小改变 runs once, after every visibility and caption assignment. It is reached only
            ' when all of these reads and conversions succeed, so after a failure the form keeps
            ' its previous layout.
            If ReadIniValue("配置", "自定义_备注6", "", IniPath).ToString() <> "" Then Label1备注6.Text = ReadIniValue("配置", "自定义_备注6", "", IniPath).ToString()
            大小改变()
        Catch ex As Exception
            错误处理(ex)
        End Try
    End Sub


End Class
