<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 添加标签
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。    
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(添加标签))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ListBox1现有标签 = New System.Windows.Forms.ListBox
        Me.Button1字体颜色 = New System.Windows.Forms.Button
        Me.Button1确定保存 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox1标签名称 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComboBox1邦定数据 = New System.Windows.Forms.ComboBox
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.ListBox1现有标签)
        Me.Panel1.Controls.Add(Me.Button1字体颜色)
        Me.Panel1.Controls.Add(Me.Button1确定保存)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.TextBox1标签名称)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.ComboBox1邦定数据)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(287, 158)
        Me.Panel1.TabIndex = 0
        '
        'ListBox1现有标签
        '
        Me.ListBox1现有标签.FormattingEnabled = True
        Me.ListBox1现有标签.ItemHeight = 12
        Me.ListBox1现有标签.Location = New System.Drawing.Point(241, 27)
        Me.ListBox1现有标签.Name = "ListBox1现有标签"
        Me.ListBox1现有标签.Size = New System.Drawing.Size(34, 52)
        Me.ListBox1现有标签.TabIndex = 6
        Me.ListBox1现有标签.Visible = False
        '
        'Button1字体颜色
        '
        Me.Button1字体颜色.Image = Global.振剑发货单打印软件.My.Resources.UI_项_part
        Me.Button1字体颜色.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1字体颜色.Location = New System.Drawing.Point(77, 92)
        Me.Button1字体颜色.Name = "Button1字体颜色"
        Me.Button1字体颜色.Size = New System.Drawing.Size(158, 23)
        Me.Button1字体颜色.TabIndex = 4
        Me.Button1字体颜色.Text = "字体与颜色"
        Me.Button1字体颜色.UseVisualStyleBackColor = True
        '
        'Button1确定保存
        '
        Me.Button1确定保存.BackgroundImage = Global.振剑发货单打印软件.My.Resources.button_blue
        Me.Button1确定保存.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1确定保存.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1确定保存.ForeColor = System.Drawing.Color.White
        Me.Button1确定保存.Image = Global.振剑发货单打印软件.My.Resources.保存
        Me.Button1确定保存.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1确定保存.Location = New System.Drawing.Point(93, 121)
        Me.Button1确定保存.Name = "Button1确定保存"
        Me.Button1确定保存.Size = New System.Drawing.Size(100, 23)
        Me.Button1确定保存.TabIndex = 5
        Me.Button1确定保存.Text = "确定保存"
        Me.Button1确定保存.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 97)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "字体颜色"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "邦定数据"
        '
        'TextBox1标签名称
        '
        Me.TextBox1标签名称.Location = New System.Drawing.Point(77, 51)
        Me.TextBox1标签名称.Name = "TextBox1标签名称"
        Me.TextBox1标签名称.Size = New System.Drawing.Size(158, 21)
        Me.TextBox1标签名称.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "标签名称"
        '
        'ComboBox1邦定数据
        '
        Me.ComboBox1邦定数据.FormattingEnabled = True
        Me.ComboBox1邦定数据.Location = New System.Drawing.Point(77, 16)
        Me.ComboBox1邦定数据.Name = "ComboBox1邦定数据"
        Me.ComboBox1邦定数据.Size = New System.Drawing.Size(158, 20)
        Me.ComboBox1邦定数据.TabIndex = 0
        '
        '添加标签
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.振剑发货单打印软件.My.Resources.div_1
        Me.ClientSize = New System.Drawing.Size(287, 158)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "添加标签"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "添加标签"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TextBox1标签名称 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1邦定数据 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button1确定保存 As System.Windows.Forms.Button
    Friend WithEvents Button1字体颜色 As System.Windows.Forms.Button
    Friend WithEvents ListBox1现有标签 As System.Windows.Forms.ListBox
End Class
