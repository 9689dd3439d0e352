<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 公司资料
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(公司资料))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TextBox1手机 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.Button1关闭窗口 = New System.Windows.Forms.Button
        Me.Button1确定保存 = New System.Windows.Forms.Button
        Me.Button1打开商标 = New System.Windows.Forms.Button
        Me.PictureBox1公司商标 = New System.Windows.Forms.PictureBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TextBox1法人代表 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.TextBox1税务号 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextBox1开户名称 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBox1银行帐号 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBox1开户银行 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBox1email = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBox1QQ = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBox1传真 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox1电话 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox1网站 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox1地址 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TextBox1英文名 = New System.Windows.Forms.TextBox
        Me.TextBox1公司简称 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox1公司全称 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1公司商标, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.TextBox1手机)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.RichTextBox1)
        Me.Panel1.Controls.Add(Me.Button1关闭窗口)
        Me.Panel1.Controls.Add(Me.Button1确定保存)
        Me.Panel1.Controls.Add(Me.Button1打开商标)
        Me.Panel1.Controls.Add(Me.PictureBox1公司商标)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.TextBox1法人代表)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.TextBox1税务号)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.TextBox1开户名称)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.TextBox1银行帐号)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.TextBox1开户银行)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.TextBox1email)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.TextBox1QQ)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.TextBox1传真)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.TextBox1电话)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.TextBox1网站)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.TextBox1地址)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.TextBox1英文名)
        Me.Panel1.Controls.Add(Me.TextBox1公司简称)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.TextBox1公司全称)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(467, 436)
        Me.Panel1.TabIndex = 0
        '
        'TextBox1手机
        '
        Me.TextBox1手机.Location = New System.Drawing.Point(78, 174)
        Me.TextBox1手机.Name = "TextBox1手机"
        Me.TextBox1手机.Size = New System.Drawing.Size(141, 21)
        Me.TextBox1手机.TabIndex = 35
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(37, 177)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 12)
        Me.Label16.TabIndex = 34
        Me.Label16.Text = "手机："
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(247, 337)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(217, 96)
        Me.RichTextBox1.TabIndex = 33
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.Visible = False
        '
        'Button1关闭窗口
        '
        Me.Button1关闭窗口.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.资料录入
        Me.Button1关闭窗口.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1关闭窗口.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1关闭窗口.ForeColor = System.Drawing.Color.White
        Me.Button1关闭窗口.Image = Global.振剑发货单打印软件.My.Resources.Resources.关闭
        Me.Button1关闭窗口.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1关闭窗口.Location = New System.Drawing.Point(341, 289)
        Me.Button1关闭窗口.Name = "Button1关闭窗口"
        Me.Button1关闭窗口.Size = New System.Drawing.Size(98, 37)
        Me.Button1关闭窗口.TabIndex = 32
        Me.Button1关闭窗口.Text = "关闭(&C)"
        Me.Button1关闭窗口.UseVisualStyleBackColor = True
        '
        'Button1确定保存
        '
        Me.Button1确定保存.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.资料录入
        Me.Button1确定保存.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1确定保存.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1确定保存.ForeColor = System.Drawing.Color.White
        Me.Button1确定保存.Image = Global.振剑发货单打印软件.My.Resources.Resources.保存
        Me.Button1确定保存.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1确定保存.Location = New System.Drawing.Point(233, 289)
        Me.Button1确定保存.Name = "Button1确定保存"
        Me.Button1确定保存.Size = New System.Drawing.Size(107, 37)
        Me.Button1确定保存.TabIndex = 31
        Me.Button1确定保存.Text = "确定保存(&O)"
        Me.Button1确定保存.UseVisualStyleBackColor = True
        '
        'Button1打开商标
        '
        Me.Button1打开商标.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.资料录入
        Me.Button1打开商标.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1打开商标.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1打开商标.ForeColor = System.Drawing.Color.White
        Me.Button1打开商标.Image = Global.振剑发货单打印软件.My.Resources.Resources.文件夹
        Me.Button1打开商标.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1打开商标.Location = New System.Drawing.Point(78, 289)
        Me.Button1打开商标.Name = "Button1打开商标"
        Me.Button1打开商标.Size = New System.Drawing.Size(154, 37)
        Me.Button1打开商标.TabIndex = 30
        Me.Button1打开商标.Text = "拷贝公司商标(&B)"
        Me.Button1打开商标.UseVisualStyleBackColor = True
        '
        'PictureBox1公司商标
        '
        Me.PictureBox1公司商标.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1公司商标.Location = New System.Drawing.Point(78, 332)
        Me.PictureBox1公司商标.Name = "PictureBox1公司商标"
        Me.PictureBox1公司商标.Size = New System.Drawing.Size(141, 96)
        Me.PictureBox1公司商标.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1公司商标.TabIndex = 29
        Me.PictureBox1公司商标.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(13, 289)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(59, 12)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "公司商标："
        '
        'TextBox1法人代表
        '
        Me.TextBox1法人代表.Location = New System.Drawing.Point(301, 255)
        Me.TextBox1法人代表.Name = "TextBox1法人代表"
        Me.TextBox1法人代表.Size = New System.Drawing.Size(141, 21)
        Me.TextBox1法人代表.TabIndex = 27
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(236, 258)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(59, 12)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "法人代表："
        '
        'TextBox1税务号
        '
        Me.TextBox1税务号.Location = New System.Drawing.Point(78, 255)
        Me.TextBox1税务号.Name = "TextBox1税务号"
        Me.TextBox1税务号.Size = New System.Drawing.Size(141, 21)
        Me.TextBox1税务号.TabIndex = 25
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(25, 258)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(47, 12)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "税务号："
        '
        'TextBox1开户名称
        '
        Me.TextBox1开户名称.Location = New System.Drawing.Point(78, 228)
        Me.TextBox1开户名称.Name = "TextBox1开户名称"
        Me.TextBox1开户名称.Size = New System.Drawing.Size(141, 21)
        Me.TextBox1开户名称.TabIndex = 23
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(13, 231)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 12)
        Me.Label12.TabIndex = 22
        Me.Label12.Text = "开户名称："
        '
        'TextBox1银行帐号
        '
        Me.TextBox1银行帐号.Location = New System.Drawing.Point(301, 228)
        Me.TextBox1银行帐号.Name = "TextBox1银行帐号"
        Me.TextBox1银行帐号.Size = New System.Drawing.Size(141, 21)
        Me.TextBox1银行帐号.TabIndex = 21
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(236, 231)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 12)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "银行帐号："
        '
        'TextBox1开户银行
        '
        Me.TextBox1开户银行.Location = New System.Drawing.Point(78, 201)
        Me.TextBox1开户银行.Name = "TextBox1开户银行"
        Me.TextBox1开户银行.Size = New System.Drawing.Size(141, 21)
        Me.TextBox1开户银行.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(13, 204)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 12)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "开户银行："
        '
        'TextBox1email
        '
        Me.TextBox1email.Location = New System.Drawing.Point(299, 201)
        Me.TextBox1email.Name = "TextBox1email"
        Me.TextBox1email.Size = New System.Drawing.Size(141, 21)
        Me.TextBox1email.TabIndex = 17
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(252, 204)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "email:"
        '
        'TextBox1QQ
        '
        Me.TextBox1QQ.Location = New System.Drawing.Point(299, 174)
        Me.TextBox1QQ.Name = "TextBox1QQ"
        Me.TextBox1QQ.Size = New System.Drawing.Size(141, 21)
        Me.TextBox1QQ.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(270, 177)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(23, 12)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "QQ:"
        '
        'TextBox1传真
        '
        Me.TextBox1传真.Location = New System.Drawing.Point(301, 147)
        Me.TextBox1传真.Name = "TextBox1传真"
        Me.TextBox1传真.Size = New System.Drawing.Size(141, 21)
        Me.TextBox1传真.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(260, 150)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 12)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "传真："
        '
        'TextBox1电话
        '
        Me.TextBox1电话.Location = New System.Drawing.Point(78, 147)
        Me.TextBox1电话.Name = "TextBox1电话"
        Me.TextBox1电话.Size = New System.Drawing.Size(141, 21)
        Me.TextBox1电话.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(37, 150)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "电话："
        '
        'TextBox1网站
        '
        Me.TextBox1网站.Location = New System.Drawing.Point(78, 120)
        Me.TextBox1网站.Name = "TextBox1网站"
        Me.TextBox1网站.Size = New System.Drawing.Size(364, 21)
        Me.TextBox1网站.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(37, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "网站："
        '
        'TextBox1地址
        '
        Me.TextBox1地址.Location = New System.Drawing.Point(78, 93)
        Me.TextBox1地址.Name = "TextBox1地址"
        Me.TextBox1地址.Size = New System.Drawing.Size(364, 21)
        Me.TextBox1地址.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(37, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "地址："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(25, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "英文名："
        '
        'TextBox1英文名
        '
        Me.TextBox1英文名.Location = New System.Drawing.Point(78, 66)
        Me.TextBox1英文名.Name = "TextBox1英文名"
        Me.TextBox1英文名.Size = New System.Drawing.Size(364, 21)
        Me.TextBox1英文名.TabIndex = 4
        '
        'TextBox1公司简称
        '
        Me.TextBox1公司简称.Location = New System.Drawing.Point(78, 39)
        Me.TextBox1公司简称.Name = "TextBox1公司简称"
        Me.TextBox1公司简称.Size = New System.Drawing.Size(364, 21)
        Me.TextBox1公司简称.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "公司简称："
        '
        'TextBox1公司全称
        '
        Me.TextBox1公司全称.Location = New System.Drawing.Point(78, 12)
        Me.TextBox1公司全称.Name = "TextBox1公司全称"
        Me.TextBox1公司全称.Size = New System.Drawing.Size(364, 21)
        Me.TextBox1公司全称.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "公司全称："
        '
        '公司资料
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.divxb
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(467, 436)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "公司资料"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "公司资料"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1公司商标, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TextBox1公司全称 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1英文名 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1公司简称 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox1地址 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1网站 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox1电话 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox1传真 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox1QQ As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox1email As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1开户银行 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox1银行帐号 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox1开户名称 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox1税务号 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1法人代表 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1公司商标 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1打开商标 As System.Windows.Forms.Button
    Friend WithEvents Button1确定保存 As System.Windows.Forms.Button
    Friend WithEvents Button1关闭窗口 As System.Windows.Forms.Button
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBox1手机 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label

End Class
