<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 部门管理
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(部门管理))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TreeView1部门列表 = New System.Windows.Forms.TreeView
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.修改分类ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.删除分类ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Button1确定添加 = New System.Windows.Forms.Button
        Me.ComboBox1所属部门 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox1部门名称 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.TreeView1部门列表)
        Me.Panel1.Controls.Add(Me.Button1确定添加)
        Me.Panel1.Controls.Add(Me.ComboBox1所属部门)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.TextBox1部门名称)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(577, 441)
        Me.Panel1.TabIndex = 0
        '
        'TreeView1部门列表
        '
        Me.TreeView1部门列表.ContextMenuStrip = Me.ContextMenuStrip1
        Me.TreeView1部门列表.Location = New System.Drawing.Point(14, 45)
        Me.TreeView1部门列表.Name = "TreeView1部门列表"
        Me.TreeView1部门列表.Size = New System.Drawing.Size(551, 384)
        Me.TreeView1部门列表.TabIndex = 5
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.修改分类ToolStripMenuItem, Me.ToolStripMenuItem1, Me.删除分类ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(147, 54)
        '
        '修改分类ToolStripMenuItem
        '
        Me.修改分类ToolStripMenuItem.Image = Global.振剑发货单打印软件.My.Resources.Resources._020
        Me.修改分类ToolStripMenuItem.Name = "修改分类ToolStripMenuItem"
        Me.修改分类ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.修改分类ToolStripMenuItem.Text = "修改"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(143, 6)
        '
        '删除分类ToolStripMenuItem
        '
        Me.删除分类ToolStripMenuItem.Image = Global.振剑发货单打印软件.My.Resources.Resources.delete
        Me.删除分类ToolStripMenuItem.Name = "删除分类ToolStripMenuItem"
        Me.删除分类ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.删除分类ToolStripMenuItem.Text = "删除"
        '
        'Button1确定添加
        '
        Me.Button1确定添加.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.btn002
        Me.Button1确定添加.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1确定添加.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1确定添加.ForeColor = System.Drawing.Color.White
        Me.Button1确定添加.Image = Global.振剑发货单打印软件.My.Resources.Resources._031
        Me.Button1确定添加.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1确定添加.Location = New System.Drawing.Point(469, 15)
        Me.Button1确定添加.Name = "Button1确定添加"
        Me.Button1确定添加.Size = New System.Drawing.Size(96, 23)
        Me.Button1确定添加.TabIndex = 4
        Me.Button1确定添加.Text = "保存"
        Me.Button1确定添加.UseVisualStyleBackColor = True
        '
        'ComboBox1所属部门
        '
        Me.ComboBox1所属部门.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1所属部门.FormattingEnabled = True
        Me.ComboBox1所属部门.Location = New System.Drawing.Point(292, 18)
        Me.ComboBox1所属部门.Name = "ComboBox1所属部门"
        Me.ComboBox1所属部门.Size = New System.Drawing.Size(171, 20)
        Me.ComboBox1所属部门.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(227, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "所属部门"
        '
        'TextBox1部门名称
        '
        Me.TextBox1部门名称.Location = New System.Drawing.Point(77, 18)
        Me.TextBox1部门名称.Name = "TextBox1部门名称"
        Me.TextBox1部门名称.Size = New System.Drawing.Size(144, 21)
        Me.TextBox1部门名称.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "部门名称"
        '
        '部门管理
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.bg006
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(577, 441)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "部门管理"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "部门管理"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TextBox1部门名称 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1所属部门 As System.Windows.Forms.ComboBox
    Friend WithEvents Button1确定添加 As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 修改分类ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 删除分类ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TreeView1部门列表 As System.Windows.Forms.TreeView
End Class
