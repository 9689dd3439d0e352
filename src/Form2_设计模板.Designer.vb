<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_设计模板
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2_设计模板))
        Me.AxGRDesigner1 = New AxgrdesLib.AxGRDesigner()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1保存模板 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        CType(Me.AxGRDesigner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'AxGRDesigner1
        '
        Me.AxGRDesigner1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxGRDesigner1.Enabled = True
        Me.AxGRDesigner1.Location = New System.Drawing.Point(0, 0)
        Me.AxGRDesigner1.Name = "AxGRDesigner1"
        Me.AxGRDesigner1.OcxState = CType(resources.GetObject("AxGRDesigner1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxGRDesigner1.Size = New System.Drawing.Size(920, 510)
        Me.AxGRDesigner1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources._100605931
        Me.Panel1.Controls.Add(Me.Button1保存模板)
        Me.Panel1.Location = New System.Drawing.Point(0, 506)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(920, 45)
        Me.Panel1.TabIndex = 2
        '
        'Button1保存模板
        '
        Me.Button1保存模板.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button1保存模板.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources._100632553
        Me.Button1保存模板.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1保存模板.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1保存模板.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1保存模板.Image = Global.振剑发货单打印软件.My.Resources.Resources.btn_save
        Me.Button1保存模板.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1保存模板.Location = New System.Drawing.Point(390, 2)
        Me.Button1保存模板.Name = "Button1保存模板"
        Me.Button1保存模板.Size = New System.Drawing.Size(141, 42)
        Me.Button1保存模板.TabIndex = 0
        Me.Button1保存模板.Text = "保存模板"
        Me.Button1保存模板.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Location = New System.Drawing.Point(669, 486)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(250, 24)
        Me.Panel2.TabIndex = 3
        '
        'Form2_设计模板
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(920, 550)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.AxGRDesigner1)
        Me.Name = "Form2_设计模板"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "设计模板"
        CType(Me.AxGRDesigner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AxGRDesigner1 As AxgrdesLib.AxGRDesigner
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1保存模板 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
