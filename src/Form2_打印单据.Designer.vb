<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_打印单据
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2_打印单据))
        Me.AxGRPrintViewer1 = New AxgrproLib.AxGRPrintViewer
        Me.Button1设计模板 = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button1打印单据 = New System.Windows.Forms.Button
        CType(Me.AxGRPrintViewer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'AxGRPrintViewer1
        '
        Me.AxGRPrintViewer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxGRPrintViewer1.Enabled = True
        Me.AxGRPrintViewer1.Location = New System.Drawing.Point(0, 26)
        Me.AxGRPrintViewer1.Name = "AxGRPrintViewer1"
        Me.AxGRPrintViewer1.OcxState = CType(resources.GetObject("AxGRPrintViewer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxGRPrintViewer1.Size = New System.Drawing.Size(920, 481)
        Me.AxGRPrintViewer1.TabIndex = 0
        '
        'Button1设计模板
        '
        Me.Button1设计模板.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1设计模板.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.page_4
        Me.Button1设计模板.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1设计模板.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1设计模板.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1设计模板.Location = New System.Drawing.Point(810, 29)
        Me.Button1设计模板.Name = "Button1设计模板"
        Me.Button1设计模板.Size = New System.Drawing.Size(108, 23)
        Me.Button1设计模板.TabIndex = 2
        Me.Button1设计模板.Text = "设计模板"
        Me.Button1设计模板.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.top_1
        Me.Panel1.Controls.Add(Me.Button1打印单据)
        Me.Panel1.Location = New System.Drawing.Point(0, 504)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(920, 45)
        Me.Panel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(470, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(451, 14)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "警告：该软件是限量版本，不得用于商业、多租户、共用账号使用，否则后果自负。"
        '
        'Button1打印单据
        '
        Me.Button1打印单据.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button1打印单据.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.page_6
        Me.Button1打印单据.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1打印单据.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1打印单据.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1打印单据.Image = Global.振剑发货单打印软件.My.Resources.Resources.image23_
        Me.Button1打印单据.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1打印单据.Location = New System.Drawing.Point(390, 2)
        Me.Button1打印单据.Name = "Button1打印单据"
        Me.Button1打印单据.Size = New System.Drawing.Size(141, 42)
        Me.Button1打印单据.TabIndex = 0
        Me.Button1打印单据.Text = "确定并打印"
        Me.Button1打印单据.UseVisualStyleBackColor = True
        '
        'Form2_打印单据
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.振剑发货单打印软件.My.Resources.Resources.top_1
        Me.ClientSize = New System.Drawing.Size(920, 550)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1设计模板)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.AxGRPrintViewer1)
        Me.Name = "Form2_打印单据"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "发货单打印"
        CType(Me.AxGRPrintViewer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AxGRPrintViewer1 As AxgrproLib.AxGRPrintViewer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1打印单据 As System.Windows.Forms.Button
    Friend WithEvents Button1设计模板 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
