<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 添加客户分类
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(添加客户分类))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button1关闭窗口 = New System.Windows.Forms.Button
        Me.Button1确定保存 = New System.Windows.Forms.Button
        Me.ComboBox1所属分类 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox1分类名称 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Button1关闭窗口)
        Me.Panel1.Controls.Add(Me.Button1确定保存)
        Me.Panel1.Controls.Add(Me.ComboBox1所属分类)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.TextBox1分类名称)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(346, 203)
        Me.Panel1.TabIndex = 0
        '
        'Button1关闭窗口
        '
        Me.Button1关闭窗口.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.蓝色大按钮02_副本2
        Me.Button1关闭窗口.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1关闭窗口.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1关闭窗口.ForeColor = System.Drawing.Color.White
        Me.Button1关闭窗口.Image = Global.振剑发货单打印软件.My.Resources.Resources.关闭
        Me.Button1关闭窗口.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1关闭窗口.Location = New System.Drawing.Point(207, 144)
        Me.Button1关闭窗口.Name = "Button1关闭窗口"
        Me.Button1关闭窗口.Size = New System.Drawing.Size(98, 23)
        Me.Button1关闭窗口.TabIndex = 4
        Me.Button1关闭窗口.Text = "关闭窗口"
        Me.Button1关闭窗口.UseVisualStyleBackColor = True
        '
        'Button1确定保存
        '
        Me.Button1确定保存.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.蓝色大按钮02_副本2
        Me.Button1确定保存.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1确定保存.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1确定保存.ForeColor = System.Drawing.Color.White
        Me.Button1确定保存.Image = Global.振剑发货单打印软件.My.Resources.Resources._保存
        Me.Button1确定保存.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1确定保存.Location = New System.Drawing.Point(97, 144)
        Me.Button1确定保存.Name = "Button1确定保存"
        Me.Button1确定保存.Size = New System.Drawing.Size(98, 23)
        Me.Button1确定保存.TabIndex = 4
        Me.Button1确定保存.Text = "确定保存"
        Me.Button1确定保存.UseVisualStyleBackColor = True
        '
        'ComboBox1所属分类
        '
        Me.ComboBox1所属分类.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1所属分类.FormattingEnabled = True
        Me.ComboBox1所属分类.Location = New System.Drawing.Point(97, 96)
        Me.ComboBox1所属分类.Name = "ComboBox1所属分类"
        Me.ComboBox1所属分类.Size = New System.Drawing.Size(208, 20)
        Me.ComboBox1所属分类.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(32, 99)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "所属分类"
        '
        'TextBox1分类名称
        '
        Me.TextBox1分类名称.Location = New System.Drawing.Point(97, 40)
        Me.TextBox1分类名称.Name = "TextBox1分类名称"
        Me.TextBox1分类名称.Size = New System.Drawing.Size(208, 21)
        Me.TextBox1分类名称.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(32, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "分类名称"
        '
        '添加客户分类
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources._蓝色背景则框_副本
        Me.ClientSize = New System.Drawing.Size(346, 203)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "添加客户分类"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "添加客户分类"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1确定保存 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1所属分类 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1分类名称 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1关闭窗口 As System.Windows.Forms.Button
End Class
