<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 程序升级
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button1立即升级 = New System.Windows.Forms.Button()
        Me.Button1暂不升级 = New System.Windows.Forms.Button()
        Me.Button2转到网盘升级 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(400, 200)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.TabIndex = 0
        '
        'Button1立即升级
        '
        Me.Button1立即升级.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Button1立即升级.Location = New System.Drawing.Point(12, 222)
        Me.Button1立即升级.Name = "Button1立即升级"
        Me.Button1立即升级.Size = New System.Drawing.Size(120, 28)
        Me.Button1立即升级.TabIndex = 1
        Me.Button1立即升级.Text = "立即升级"
        '
        'Button1暂不升级
        '
        Me.Button1暂不升级.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1暂不升级.Location = New System.Drawing.Point(152, 222)
        Me.Button1暂不升级.Name = "Button1暂不升级"
        Me.Button1暂不升级.Size = New System.Drawing.Size(120, 28)
        Me.Button1暂不升级.TabIndex = 2
        Me.Button1暂不升级.Text = "暂不升级"
        '
        'Button2转到网盘升级
        '
        Me.Button2转到网盘升级.Location = New System.Drawing.Point(292, 222)
        Me.Button2转到网盘升级.Name = "Button2转到网盘升级"
        Me.Button2转到网盘升级.Size = New System.Drawing.Size(120, 28)
        Me.Button2转到网盘升级.TabIndex = 3
        Me.Button2转到网盘升级.Text = "转到网盘升级"
        '
        '程序升级
        '
        Me.AcceptButton = Me.Button1立即升级
        Me.CancelButton = Me.Button1暂不升级
        Me.ClientSize = New System.Drawing.Size(424, 262)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1立即升级)
        Me.Controls.Add(Me.Button1暂不升级)
        Me.Controls.Add(Me.Button2转到网盘升级)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "程序升级"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "程序升级"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1立即升级 As System.Windows.Forms.Button
    Friend WithEvents Button1暂不升级 As System.Windows.Forms.Button
    Friend WithEvents Button2转到网盘升级 As System.Windows.Forms.Button
End Class
