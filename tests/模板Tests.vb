Imports System.IO

''' <summary>模板中心与修改模板。模板标记、密钥名是打乱了名字的隐藏常量。</summary>
Public Class 模板Tests

    <Fact>
    Public Sub 模板中心_列出模板文件夹_新建模板经修改模板保存后出现在列表_删除要确认()
        File.Delete(Path.Combine(默认模板地址, "新模板.txt"))
        Dim 主窗口 As New Form1
        界面.运行(Sub() 界面.引发(主窗口.ToolStripButton1模板设置, "OnClick", EventArgs.Empty))
        Assert.Equal({"模板中心form"}, 界面.对话框)
        Dim 中心 As 模板中心form = Nothing
        界面.运行(Sub()
                    中心 = New 模板中心form
                    中心.Show()
                End Sub)
        Assert.Contains("默认发货单.html", 中心.ListBox1模板列表.Items.Cast(Of String))
        Assert.DoesNotContain("当前打印模板.html", 中心.ListBox1模板列表.Items.Cast(Of String))
        界面.运行(Sub()
                    界面.对话框处理 = Function(f)
                                     Dim 编辑 As 修改模板 = CType(f, 修改模板)
                                     编辑.TextBox1模板名称.Text = "新模板"
                                     编辑.RichTextBox1.Text = "<html>【单号】</html>"
                                     界面.引发(编辑.Button1保存模板, "OnClick", EventArgs.Empty)
                                     Return True
                                 End Function
                    界面.引发(中心.Button1新建模板, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal({"修改模板"}, 界面.对话框)
        Assert.Contains("模板保存成功！", 界面.消息)
        Assert.Equal("新模板.txt", 中心.ListBox1模板列表.SelectedItem)
        Dim 存的 As String = File.ReadAllText(Path.Combine(默认模板地址, "新模板.txt"))
        Assert.Equal("<html>【单号】</html>", DecryptText(存的, GetKey(nFnbuqbotz)))
        界面.运行(Sub()
                    中心.ListBox1模板列表.SelectedItem = "新模板.txt"
                    界面.引发(中心.Button1删除模板, "OnClick", EventArgs.Empty)
                End Sub, DialogResult.No)
        Assert.True(File.Exists(Path.Combine(默认模板地址, "新模板.txt")))
        界面.运行(Sub() 界面.引发(中心.Button1删除模板, "OnClick", EventArgs.Empty), DialogResult.Yes)
        Assert.False(File.Exists(Path.Combine(默认模板地址, "新模板.txt")))
        Assert.DoesNotContain("新模板.txt", 中心.ListBox1模板列表.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub 修改模板_打开已有模板_读到隐藏的模板标记处停下_名称锁定_标签插入光标处_收起标签栏()
        File.WriteAllText(Path.Combine(默认模板地址, "已有.txt"), EncryptText("<p>已有</p>", GetKey("9)7F2B02")))
        Dim 编辑 As 修改模板 = Nothing
        界面.运行(Sub()
                    编辑 = New 修改模板 With {.修改已有模板 = True, .模板地址 = "已有.txt"}
                    编辑.Show()
                End Sub)
        Assert.Single(界面.消息)
        Assert.Equal("已有.txt", 编辑.TextBox1模板名称.Text)
        Assert.False(编辑.TextBox1模板名称.Enabled)
        界面.运行(Sub()
                    编辑.RichTextBox1.Text = "ab"
                    编辑.RichTextBox1.SelectionStart = 1
                    界面.引发(编辑.LinkLabel2居左, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Equal("a<left>b", 编辑.RichTextBox1.Text)
        Dim 按钮 As Button = 编辑.Panel2修改模板父.Controls.OfType(Of Button).First(Function(b) b.Tag IsNot Nothing AndAlso b.Tag.ToString = "收起")
        界面.运行(Sub() 界面.引发(按钮, "OnClick", EventArgs.Empty))
        Assert.Equal("»", 按钮.Text)
        Assert.True(编辑.SplitContainer1.Panel2.Width < 20)
        界面.运行(Sub() 界面.引发(按钮, "OnClick", EventArgs.Empty))
        Assert.Equal("≡", 按钮.Text)
    End Sub

    <Fact>
    Public Sub 修改模板_再次保存已有模板不再多加txt_在打开的模板中心列表中的名字不变()
        File.WriteAllText(Path.Combine(默认模板地址, "再存.txt"), "")
        Dim 编辑 As 修改模板 = Nothing
        界面.运行(Sub()
                    编辑 = New 修改模板 With {.修改已有模板 = True, .模板地址 = "再存.txt"}
                    编辑.Show()
                    编辑.RichTextBox1.Text = "<b>改过</b>"
                    界面.引发(编辑.Button1保存模板, "OnClick", EventArgs.Empty)
                End Sub)
        Assert.Contains("模板保存成功！", 界面.消息)
        Assert.False(File.Exists(Path.Combine(默认模板地址, "再存.txt.txt")))
        Assert.Equal("<b>改过</b>", DecryptText(File.ReadAllText(Path.Combine(默认模板地址, "再存.txt")), GetKey(nFnbuqbotz)))
    End Sub

End Class
