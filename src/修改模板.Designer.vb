Partial Class 修改模板
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(修改模板))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TextBox1模板名称 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button1保存模板 = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Panel2修改模板父 = New System.Windows.Forms.Panel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.Panel2标签 = New System.Windows.Forms.Panel
        Me.FlowLayoutPanel1常用标签 = New System.Windows.Forms.FlowLayoutPanel
        Me.LinkLabel2表格 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel2居左 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel2居中 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel2居右 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel1删除标签 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel17 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel18 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel20 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel19 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel21 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel22 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel24 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel25 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel23 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel28 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel26 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel30 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel29 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel31 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel27 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel11 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel15 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel16 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel9 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel13 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel8 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel12 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel10 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel14 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel32 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel34 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel35 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel36 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel37 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel38 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel39 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel40 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel41 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel42 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel43 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel44 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel45 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel46 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel33 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel47 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel62 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel63 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel65 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel66 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel64 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel48 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel49 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel50 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel51 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel52 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel53 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel54 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel55 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel56 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel57 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel58 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel59 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel60 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel61 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel67 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel68 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel69 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel70 = New System.Windows.Forms.LinkLabel
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel2修改模板父.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel2标签.SuspendLayout()
        Me.FlowLayoutPanel1常用标签.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.TextBox1模板名称)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Button1保存模板)
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1047, 530)
        Me.Panel1.TabIndex = 0
        '
        'TextBox1模板名称
        '
        Me.TextBox1模板名称.Location = New System.Drawing.Point(75, 9)
        Me.TextBox1模板名称.Name = "TextBox1模板名称"
        Me.TextBox1模板名称.Size = New System.Drawing.Size(305, 21)
        Me.TextBox1模板名称.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "模板名称："
        '
        'Button1保存模板
        '
        Me.Button1保存模板.BackgroundImage = My.Resources.Resources.button
        Me.Button1保存模板.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1保存模板.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1保存模板.ForeColor = System.Drawing.Color.White
        Me.Button1保存模板.Image = My.Resources.Resources.保存
        Me.Button1保存模板.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1保存模板.Location = New System.Drawing.Point(386, 7)
        Me.Button1保存模板.Name = "Button1保存模板"
        Me.Button1保存模板.Size = New System.Drawing.Size(100, 23)
        Me.Button1保存模板.TabIndex = 1
        Me.Button1保存模板.Text = "保存"
        Me.Button1保存模板.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 31)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1023, 487)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.WebBrowser1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1015, 461)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "可视化"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(3, 3)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.Size = New System.Drawing.Size(1009, 455)
        Me.WebBrowser1.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel2修改模板父)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1015, 461)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "源代码"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Panel2修改模板父
        '
        Me.Panel2修改模板父.Controls.Add(Me.SplitContainer1)
        Me.Panel2修改模板父.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2修改模板父.Location = New System.Drawing.Point(3, 3)
        Me.Panel2修改模板父.Name = "Panel2修改模板父"
        Me.Panel2修改模板父.Size = New System.Drawing.Size(1009, 455)
        Me.Panel2修改模板父.TabIndex = 2
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.RichTextBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel2标签)
        Me.SplitContainer1.Panel2MinSize = 5
        Me.SplitContainer1.Size = New System.Drawing.Size(1009, 455)
        Me.SplitContainer1.SplitterDistance = 707
        Me.SplitContainer1.TabIndex = 0
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(707, 455)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = ""
        '
        'Panel2标签
        '
        Me.Panel2标签.Controls.Add(Me.FlowLayoutPanel1常用标签)
        Me.Panel2标签.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2标签.Location = New System.Drawing.Point(0, 0)
        Me.Panel2标签.Name = "Panel2标签"
        Me.Panel2标签.Size = New System.Drawing.Size(298, 455)
        Me.Panel2标签.TabIndex = 1
        '
        'FlowLayoutPanel1常用标签
        '
        Me.FlowLayoutPanel1常用标签.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel2表格)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel2居左)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel2居中)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel2居右)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel1删除标签)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel17)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel18)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel20)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel19)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel21)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel22)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel24)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel25)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel23)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel28)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel26)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel30)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel29)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel31)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel27)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel1)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel2)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel3)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel4)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel6)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel5)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel7)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel11)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel15)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel16)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel9)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel13)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel8)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel12)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel10)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel14)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel32)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel34)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel35)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel36)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel37)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel38)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel39)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel40)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel41)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel42)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel43)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel44)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel45)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel46)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel33)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel47)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel62)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel63)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel65)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel66)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel64)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel48)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel49)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel50)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel51)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel52)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel53)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel54)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel55)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel56)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel57)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel58)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel59)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel60)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel61)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel67)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel68)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel69)
        Me.FlowLayoutPanel1常用标签.Controls.Add(Me.LinkLabel70)
        Me.FlowLayoutPanel1常用标签.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1常用标签.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FlowLayoutPanel1常用标签.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1常用标签.Name = "FlowLayoutPanel1常用标签"
        Me.FlowLayoutPanel1常用标签.Size = New System.Drawing.Size(298, 455)
        Me.FlowLayoutPanel1常用标签.TabIndex = 1
        '
        'LinkLabel2表格
        '
        Me.LinkLabel2表格.AutoSize = True
        Me.LinkLabel2表格.Location = New System.Drawing.Point(3, 3)
        Me.LinkLabel2表格.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel2表格.Name = "LinkLabel2表格"
        Me.LinkLabel2表格.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel2表格.TabIndex = 1
        Me.LinkLabel2表格.TabStop = True
        Me.LinkLabel2表格.Text = "表格模式"
        '
        'LinkLabel2居左
        '
        Me.LinkLabel2居左.AutoSize = True
        Me.LinkLabel2居左.Location = New System.Drawing.Point(62, 3)
        Me.LinkLabel2居左.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel2居左.Name = "LinkLabel2居左"
        Me.LinkLabel2居左.Size = New System.Drawing.Size(29, 12)
        Me.LinkLabel2居左.TabIndex = 2
        Me.LinkLabel2居左.TabStop = True
        Me.LinkLabel2居左.Text = "<left>"
        '
        'LinkLabel2居中
        '
        Me.LinkLabel2居中.AutoSize = True
        Me.LinkLabel2居中.Location = New System.Drawing.Point(97, 3)
        Me.LinkLabel2居中.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel2居中.Name = "LinkLabel2居中"
        Me.LinkLabel2居中.Size = New System.Drawing.Size(29, 12)
        Me.LinkLabel2居中.TabIndex = 2
        Me.LinkLabel2居中.TabStop = True
        Me.LinkLabel2居中.Text = "<mid>"
        '
        'LinkLabel2居右
        '
        Me.LinkLabel2居右.AutoSize = True
        Me.LinkLabel2居右.Location = New System.Drawing.Point(132, 3)
        Me.LinkLabel2居右.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel2居右.Name = "LinkLabel2居右"
        Me.LinkLabel2居右.Size = New System.Drawing.Size(29, 12)
        Me.LinkLabel2居右.TabIndex = 2
        Me.LinkLabel2居右.TabStop = True
        Me.LinkLabel2居右.Text = "<rt>"
        '
        'LinkLabel1删除标签
        '
        Me.LinkLabel1删除标签.AutoSize = True
        Me.LinkLabel1删除标签.Location = New System.Drawing.Point(167, 3)
        Me.LinkLabel1删除标签.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1删除标签.Name = "LinkLabel1删除标签"
        Me.LinkLabel1删除标签.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel1删除标签.TabIndex = 0
        Me.LinkLabel1删除标签.TabStop = True
        Me.LinkLabel1删除标签.Text = "删除标签"
        '
        'LinkLabel17
        '
        Me.LinkLabel17.AutoSize = True
        Me.LinkLabel17.Location = New System.Drawing.Point(226, 3)
        Me.LinkLabel17.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel17.Name = "LinkLabel17"
        Me.LinkLabel17.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel17.TabIndex = 17
        Me.LinkLabel17.TabStop = True
        Me.LinkLabel17.Text = "LinkLabel1"
        '
        'LinkLabel18
        '
        Me.LinkLabel18.AutoSize = True
        Me.LinkLabel18.Location = New System.Drawing.Point(3, 21)
        Me.LinkLabel18.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel18.Name = "LinkLabel18"
        Me.LinkLabel18.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel18.TabIndex = 5
        Me.LinkLabel18.TabStop = True
        Me.LinkLabel18.Text = "条码胶带>"
        '
        'LinkLabel20
        '
        Me.LinkLabel20.AutoSize = True
        Me.LinkLabel20.Location = New System.Drawing.Point(74, 21)
        Me.LinkLabel20.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel20.Name = "LinkLabel20"
        Me.LinkLabel20.Size = New System.Drawing.Size(41, 12)
        Me.LinkLabel20.TabIndex = 7
        Me.LinkLabel20.TabStop = True
        Me.LinkLabel20.Text = "<todb>"
        '
        'LinkLabel19
        '
        Me.LinkLabel19.AutoSize = True
        Me.LinkLabel19.Location = New System.Drawing.Point(121, 21)
        Me.LinkLabel19.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel19.Name = "LinkLabel19"
        Me.LinkLabel19.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel19.TabIndex = 11
        Me.LinkLabel19.TabStop = True
        Me.LinkLabel19.Text = "LinkLabel1"
        '
        'LinkLabel21
        '
        Me.LinkLabel21.AutoSize = True
        Me.LinkLabel21.Location = New System.Drawing.Point(180, 21)
        Me.LinkLabel21.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel21.Name = "LinkLabel21"
        Me.LinkLabel21.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel21.TabIndex = 14
        Me.LinkLabel21.TabStop = True
        Me.LinkLabel21.Text = "LinkLabel1"
        '
        'LinkLabel22
        '
        Me.LinkLabel22.AutoSize = True
        Me.LinkLabel22.Location = New System.Drawing.Point(3, 39)
        Me.LinkLabel22.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel22.Name = "LinkLabel22"
        Me.LinkLabel22.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel22.TabIndex = 8
        Me.LinkLabel22.TabStop = True
        Me.LinkLabel22.Text = "蜡封(小)>"
        '
        'LinkLabel24
        '
        Me.LinkLabel24.AutoSize = True
        Me.LinkLabel24.Location = New System.Drawing.Point(74, 39)
        Me.LinkLabel24.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel24.Name = "LinkLabel24"
        Me.LinkLabel24.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel24.TabIndex = 9
        Me.LinkLabel24.TabStop = True
        Me.LinkLabel24.Text = "LinkLabel1"
        '
        'LinkLabel25
        '
        Me.LinkLabel25.AutoSize = True
        Me.LinkLabel25.Location = New System.Drawing.Point(133, 39)
        Me.LinkLabel25.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel25.Name = "LinkLabel25"
        Me.LinkLabel25.Size = New System.Drawing.Size(41, 12)
        Me.LinkLabel25.TabIndex = 16
        Me.LinkLabel25.TabStop = True
        Me.LinkLabel25.Text = "<toxl>"
        '
        'LinkLabel23
        '
        Me.LinkLabel23.AutoSize = True
        Me.LinkLabel23.Location = New System.Drawing.Point(180, 39)
        Me.LinkLabel23.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel23.Name = "LinkLabel23"
        Me.LinkLabel23.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel23.TabIndex = 15
        Me.LinkLabel23.TabStop = True
        Me.LinkLabel23.Text = "LinkLabel1"
        '
        'LinkLabel28
        '
        Me.LinkLabel28.AutoSize = True
        Me.LinkLabel28.Location = New System.Drawing.Point(3, 57)
        Me.LinkLabel28.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel28.Name = "LinkLabel28"
        Me.LinkLabel28.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel28.TabIndex = 3
        Me.LinkLabel28.TabStop = True
        Me.LinkLabel28.Text = "条码胶带(小)>"
        '
        'LinkLabel26
        '
        Me.LinkLabel26.AutoSize = True
        Me.LinkLabel26.Location = New System.Drawing.Point(74, 57)
        Me.LinkLabel26.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel26.Name = "LinkLabel26"
        Me.LinkLabel26.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel26.TabIndex = 6
        Me.LinkLabel26.TabStop = True
        Me.LinkLabel26.Text = "LinkLabel1"
        '
        'LinkLabel30
        '
        Me.LinkLabel30.AutoSize = True
        Me.LinkLabel30.Location = New System.Drawing.Point(145, 57)
        Me.LinkLabel30.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel30.Name = "LinkLabel30"
        Me.LinkLabel30.Size = New System.Drawing.Size(41, 12)
        Me.LinkLabel30.TabIndex = 4
        Me.LinkLabel30.TabStop = True
        Me.LinkLabel30.Text = "<toh>"
        '
        'LinkLabel29
        '
        Me.LinkLabel29.AutoSize = True
        Me.LinkLabel29.Location = New System.Drawing.Point(192, 57)
        Me.LinkLabel29.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel29.Name = "LinkLabel29"
        Me.LinkLabel29.Size = New System.Drawing.Size(41, 12)
        Me.LinkLabel29.TabIndex = 10
        Me.LinkLabel29.TabStop = True
        Me.LinkLabel29.Text = "<tow>"
        '
        'LinkLabel31
        '
        Me.LinkLabel31.AutoSize = True
        Me.LinkLabel31.Location = New System.Drawing.Point(3, 75)
        Me.LinkLabel31.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel31.Name = "LinkLabel31"
        Me.LinkLabel31.Size = New System.Drawing.Size(77, 12)
        Me.LinkLabel31.TabIndex = 12
        Me.LinkLabel31.TabStop = True
        Me.LinkLabel31.Text = "发货时的时间"
        '
        'LinkLabel27
        '
        Me.LinkLabel27.AutoSize = True
        Me.LinkLabel27.Location = New System.Drawing.Point(86, 75)
        Me.LinkLabel27.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel27.Name = "LinkLabel27"
        Me.LinkLabel27.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel27.TabIndex = 13
        Me.LinkLabel27.TabStop = True
        Me.LinkLabel27.Text = "LinkLabel1"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkLabel1.Location = New System.Drawing.Point(157, 75)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(41, 12)
        Me.LinkLabel1.TabIndex = 0
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "<b-ss>"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkLabel2.Location = New System.Drawing.Point(204, 75)
        Me.LinkLabel2.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(41, 12)
        Me.LinkLabel2.TabIndex = 0
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "<b-js>"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkLabel3.Location = New System.Drawing.Point(251, 75)
        Me.LinkLabel3.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(41, 12)
        Me.LinkLabel3.TabIndex = 0
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "<b-qd>"
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkLabel4.Location = New System.Drawing.Point(3, 93)
        Me.LinkLabel4.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(41, 12)
        Me.LinkLabel4.TabIndex = 0
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "<b-tp>"
        '
        'LinkLabel6
        '
        Me.LinkLabel6.AutoSize = True
        Me.LinkLabel6.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkLabel6.Location = New System.Drawing.Point(50, 93)
        Me.LinkLabel6.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(41, 12)
        Me.LinkLabel6.TabIndex = 0
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = "<b-ad>"
        '
        'LinkLabel5
        '
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkLabel5.Location = New System.Drawing.Point(97, 93)
        Me.LinkLabel5.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(29, 12)
        Me.LinkLabel5.TabIndex = 0
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "<b-e>"
        '
        'LinkLabel7
        '
        Me.LinkLabel7.AutoSize = True
        Me.LinkLabel7.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkLabel7.Location = New System.Drawing.Point(132, 93)
        Me.LinkLabel7.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel7.TabIndex = 0
        Me.LinkLabel7.TabStop = True
        Me.LinkLabel7.Text = "LinkLabel1"
        '
        'LinkLabel11
        '
        Me.LinkLabel11.AutoSize = True
        Me.LinkLabel11.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkLabel11.Location = New System.Drawing.Point(203, 93)
        Me.LinkLabel11.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel11.Name = "LinkLabel11"
        Me.LinkLabel11.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel11.TabIndex = 0
        Me.LinkLabel11.TabStop = True
        Me.LinkLabel11.Text = "LinkLabel1"
        '
        'LinkLabel15
        '
        Me.LinkLabel15.AutoSize = True
        Me.LinkLabel15.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkLabel15.Location = New System.Drawing.Point(3, 111)
        Me.LinkLabel15.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel15.Name = "LinkLabel15"
        Me.LinkLabel15.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel15.TabIndex = 0
        Me.LinkLabel15.TabStop = True
        Me.LinkLabel15.Text = "比例尺"
        '
        'LinkLabel16
        '
        Me.LinkLabel16.AutoSize = True
        Me.LinkLabel16.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkLabel16.Location = New System.Drawing.Point(62, 111)
        Me.LinkLabel16.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel16.Name = "LinkLabel16"
        Me.LinkLabel16.Size = New System.Drawing.Size(41, 12)
        Me.LinkLabel16.TabIndex = 0
        Me.LinkLabel16.TabStop = True
        Me.LinkLabel16.Text = "<br-w>"
        '
        'LinkLabel9
        '
        Me.LinkLabel9.AutoSize = True
        Me.LinkLabel9.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkLabel9.Location = New System.Drawing.Point(109, 111)
        Me.LinkLabel9.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel9.Name = "LinkLabel9"
        Me.LinkLabel9.Size = New System.Drawing.Size(89, 12)
        Me.LinkLabel9.TabIndex = 0
        Me.LinkLabel9.TabStop = True
        Me.LinkLabel9.Text = "LinkLabel1"
        '
        'LinkLabel13
        '
        Me.LinkLabel13.AutoSize = True
        Me.LinkLabel13.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkLabel13.Location = New System.Drawing.Point(204, 111)
        Me.LinkLabel13.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel13.Name = "LinkLabel13"
        Me.LinkLabel13.Size = New System.Drawing.Size(41, 12)
        Me.LinkLabel13.TabIndex = 0
        Me.LinkLabel13.TabStop = True
        Me.LinkLabel13.Text = "<br-h>"
        '
        'LinkLabel8
        '
        Me.LinkLabel8.AutoSize = True
        Me.LinkLabel8.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkLabel8.Location = New System.Drawing.Point(3, 129)
        Me.LinkLabel8.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel8.TabIndex = 0
        Me.LinkLabel8.TabStop = True
        Me.LinkLabel8.Text = "LinkLabel1"
        '
        'LinkLabel12
        '
        Me.LinkLabel12.AutoSize = True
        Me.LinkLabel12.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkLabel12.Location = New System.Drawing.Point(74, 129)
        Me.LinkLabel12.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel12.Name = "LinkLabel12"
        Me.LinkLabel12.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel12.TabIndex = 0
        Me.LinkLabel12.TabStop = True
        Me.LinkLabel12.Text = "LinkLabel1"
        '
        'LinkLabel10
        '
        Me.LinkLabel10.AutoSize = True
        Me.LinkLabel10.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkLabel10.Location = New System.Drawing.Point(133, 129)
        Me.LinkLabel10.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel10.Name = "LinkLabel10"
        Me.LinkLabel10.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel10.TabIndex = 0
        Me.LinkLabel10.TabStop = True
        Me.LinkLabel10.Text = "LinkLabel1"
        '
        'LinkLabel14
        '
        Me.LinkLabel14.AutoSize = True
        Me.LinkLabel14.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LinkLabel14.Location = New System.Drawing.Point(204, 129)
        Me.LinkLabel14.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel14.Name = "LinkLabel14"
        Me.LinkLabel14.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel14.TabIndex = 0
        Me.LinkLabel14.TabStop = True
        Me.LinkLabel14.Text = "LinkLabel1"
        '
        'LinkLabel32
        '
        Me.LinkLabel32.AutoSize = True
        Me.LinkLabel32.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkLabel32.Location = New System.Drawing.Point(3, 147)
        Me.LinkLabel32.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel32.Name = "LinkLabel32"
        Me.LinkLabel32.Size = New System.Drawing.Size(77, 12)
        Me.LinkLabel32.TabIndex = 2
        Me.LinkLabel32.TabStop = True
        Me.LinkLabel32.Text = "<hb-55-32-a>"
        '
        'LinkLabel34
        '
        Me.LinkLabel34.AutoSize = True
        Me.LinkLabel34.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkLabel34.Location = New System.Drawing.Point(86, 147)
        Me.LinkLabel34.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel34.Name = "LinkLabel34"
        Me.LinkLabel34.Size = New System.Drawing.Size(77, 12)
        Me.LinkLabel34.TabIndex = 2
        Me.LinkLabel34.TabStop = True
        Me.LinkLabel34.Text = "<hb-55-32-t>"
        '
        'LinkLabel35
        '
        Me.LinkLabel35.AutoSize = True
        Me.LinkLabel35.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkLabel35.Location = New System.Drawing.Point(169, 147)
        Me.LinkLabel35.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel35.Name = "LinkLabel35"
        Me.LinkLabel35.Size = New System.Drawing.Size(89, 12)
        Me.LinkLabel35.TabIndex = 2
        Me.LinkLabel35.TabStop = True
        Me.LinkLabel35.Text = "<hb-55-24-tk>"
        '
        'LinkLabel36
        '
        Me.LinkLabel36.AutoSize = True
        Me.LinkLabel36.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkLabel36.Location = New System.Drawing.Point(3, 165)
        Me.LinkLabel36.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel36.Name = "LinkLabel36"
        Me.LinkLabel36.Size = New System.Drawing.Size(77, 12)
        Me.LinkLabel36.TabIndex = 2
        Me.LinkLabel36.TabStop = True
        Me.LinkLabel36.Text = "<hb-80-32-a>"
        '
        'LinkLabel37
        '
        Me.LinkLabel37.AutoSize = True
        Me.LinkLabel37.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkLabel37.Location = New System.Drawing.Point(86, 165)
        Me.LinkLabel37.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel37.Name = "LinkLabel37"
        Me.LinkLabel37.Size = New System.Drawing.Size(77, 12)
        Me.LinkLabel37.TabIndex = 2
        Me.LinkLabel37.TabStop = True
        Me.LinkLabel37.Text = "<hb-80-32-t>"
        '
        'LinkLabel38
        '
        Me.LinkLabel38.AutoSize = True
        Me.LinkLabel38.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkLabel38.Location = New System.Drawing.Point(169, 165)
        Me.LinkLabel38.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel38.Name = "LinkLabel38"
        Me.LinkLabel38.Size = New System.Drawing.Size(77, 12)
        Me.LinkLabel38.TabIndex = 2
        Me.LinkLabel38.TabStop = True
        Me.LinkLabel38.Text = "<hb-80-32-s>"
        '
        'LinkLabel39
        '
        Me.LinkLabel39.AutoSize = True
        Me.LinkLabel39.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkLabel39.Location = New System.Drawing.Point(3, 183)
        Me.LinkLabel39.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel39.Name = "LinkLabel39"
        Me.LinkLabel39.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel39.TabIndex = 2
        Me.LinkLabel39.TabStop = True
        Me.LinkLabel39.Text = "<hb-44-32>"
        '
        'LinkLabel40
        '
        Me.LinkLabel40.AutoSize = True
        Me.LinkLabel40.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkLabel40.Location = New System.Drawing.Point(74, 183)
        Me.LinkLabel40.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel40.Name = "LinkLabel40"
        Me.LinkLabel40.Size = New System.Drawing.Size(77, 12)
        Me.LinkLabel40.TabIndex = 2
        Me.LinkLabel40.TabStop = True
        Me.LinkLabel40.Text = "<hb-33-23>"
        '
        'LinkLabel41
        '
        Me.LinkLabel41.AutoSize = True
        Me.LinkLabel41.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkLabel41.Location = New System.Drawing.Point(157, 183)
        Me.LinkLabel41.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel41.Name = "LinkLabel41"
        Me.LinkLabel41.Size = New System.Drawing.Size(77, 12)
        Me.LinkLabel41.TabIndex = 2
        Me.LinkLabel41.TabStop = True
        Me.LinkLabel41.Text = "<hb-110-32>"
        '
        'LinkLabel42
        '
        Me.LinkLabel42.AutoSize = True
        Me.LinkLabel42.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkLabel42.Location = New System.Drawing.Point(3, 201)
        Me.LinkLabel42.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel42.Name = "LinkLabel42"
        Me.LinkLabel42.Size = New System.Drawing.Size(101, 12)
        Me.LinkLabel42.TabIndex = 2
        Me.LinkLabel42.TabStop = True
        Me.LinkLabel42.Text = "<hb-110-32-ma-t>"
        '
        'LinkLabel43
        '
        Me.LinkLabel43.AutoSize = True
        Me.LinkLabel43.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkLabel43.Location = New System.Drawing.Point(110, 201)
        Me.LinkLabel43.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel43.Name = "LinkLabel43"
        Me.LinkLabel43.Size = New System.Drawing.Size(101, 12)
        Me.LinkLabel43.TabIndex = 2
        Me.LinkLabel43.TabStop = True
        Me.LinkLabel43.Text = "<hb-100-32-dp-b>"
        '
        'LinkLabel44
        '
        Me.LinkLabel44.AutoSize = True
        Me.LinkLabel44.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkLabel44.Location = New System.Drawing.Point(3, 219)
        Me.LinkLabel44.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel44.Name = "LinkLabel44"
        Me.LinkLabel44.Size = New System.Drawing.Size(101, 12)
        Me.LinkLabel44.TabIndex = 2
        Me.LinkLabel44.TabStop = True
        Me.LinkLabel44.Text = "<hb-100-32-dp-t>"
        '
        'LinkLabel45
        '
        Me.LinkLabel45.AutoSize = True
        Me.LinkLabel45.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkLabel45.Location = New System.Drawing.Point(110, 219)
        Me.LinkLabel45.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel45.Name = "LinkLabel45"
        Me.LinkLabel45.Size = New System.Drawing.Size(125, 12)
        Me.LinkLabel45.TabIndex = 2
        Me.LinkLabel45.TabStop = True
        Me.LinkLabel45.Text = "<hb-100-32-dp-tk>"
        '
        'LinkLabel46
        '
        Me.LinkLabel46.AutoSize = True
        Me.LinkLabel46.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkLabel46.Location = New System.Drawing.Point(3, 237)
        Me.LinkLabel46.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel46.Name = "LinkLabel46"
        Me.LinkLabel46.Size = New System.Drawing.Size(101, 12)
        Me.LinkLabel46.TabIndex = 2
        Me.LinkLabel46.TabStop = True
        Me.LinkLabel46.Text = "<hb-100-32-tk2>"
        '
        'LinkLabel33
        '
        Me.LinkLabel33.AutoSize = True
        Me.LinkLabel33.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkLabel33.Location = New System.Drawing.Point(110, 237)
        Me.LinkLabel33.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel33.Name = "LinkLabel33"
        Me.LinkLabel33.Size = New System.Drawing.Size(77, 12)
        Me.LinkLabel33.TabIndex = 2
        Me.LinkLabel33.TabStop = True
        Me.LinkLabel33.Text = "<hb-100-32>"
        '
        'LinkLabel47
        '
        Me.LinkLabel47.AutoSize = True
        Me.LinkLabel47.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkLabel47.Location = New System.Drawing.Point(193, 237)
        Me.LinkLabel47.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel47.Name = "LinkLabel47"
        Me.LinkLabel47.Size = New System.Drawing.Size(95, 12)
        Me.LinkLabel47.TabIndex = 2
        Me.LinkLabel47.TabStop = True
        Me.LinkLabel47.Text = "<hc-35-24-tk64>"
        '
        'LinkLabel62
        '
        Me.LinkLabel62.AutoSize = True
        Me.LinkLabel62.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkLabel62.Location = New System.Drawing.Point(3, 255)
        Me.LinkLabel62.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel62.Name = "LinkLabel62"
        Me.LinkLabel62.Size = New System.Drawing.Size(95, 12)
        Me.LinkLabel62.TabIndex = 2
        Me.LinkLabel62.TabStop = True
        Me.LinkLabel62.Text = "<hc-55-32-sk64>"
        '
        'LinkLabel63
        '
        Me.LinkLabel63.AutoSize = True
        Me.LinkLabel63.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkLabel63.Location = New System.Drawing.Point(104, 255)
        Me.LinkLabel63.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel63.Name = "LinkLabel63"
        Me.LinkLabel63.Size = New System.Drawing.Size(95, 12)
        Me.LinkLabel63.TabIndex = 2
        Me.LinkLabel63.TabStop = True
        Me.LinkLabel63.Text = "<hc-55-32-tk64>"
        '
        'LinkLabel65
        '
        Me.LinkLabel65.AutoSize = True
        Me.LinkLabel65.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkLabel65.Location = New System.Drawing.Point(3, 273)
        Me.LinkLabel65.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel65.Name = "LinkLabel65"
        Me.LinkLabel65.Size = New System.Drawing.Size(95, 12)
        Me.LinkLabel65.TabIndex = 2
        Me.LinkLabel65.TabStop = True
        Me.LinkLabel65.Text = "<hc-55-32-k64>"
        '
        'LinkLabel66
        '
        Me.LinkLabel66.AutoSize = True
        Me.LinkLabel66.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkLabel66.Location = New System.Drawing.Point(104, 273)
        Me.LinkLabel66.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel66.Name = "LinkLabel66"
        Me.LinkLabel66.Size = New System.Drawing.Size(95, 12)
        Me.LinkLabel66.TabIndex = 2
        Me.LinkLabel66.TabStop = True
        Me.LinkLabel66.Text = "<hc-35-32-sk64>"
        '
        'LinkLabel64
        '
        Me.LinkLabel64.AutoSize = True
        Me.LinkLabel64.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkLabel64.Location = New System.Drawing.Point(3, 291)
        Me.LinkLabel64.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel64.Name = "LinkLabel64"
        Me.LinkLabel64.Size = New System.Drawing.Size(95, 12)
        Me.LinkLabel64.TabIndex = 2
        Me.LinkLabel64.TabStop = True
        Me.LinkLabel64.Text = "<hc-35-32-64>"
        '
        'LinkLabel48
        '
        Me.LinkLabel48.AutoSize = True
        Me.LinkLabel48.LinkColor = System.Drawing.Color.Teal
        Me.LinkLabel48.Location = New System.Drawing.Point(104, 291)
        Me.LinkLabel48.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel48.Name = "LinkLabel48"
        Me.LinkLabel48.Size = New System.Drawing.Size(53, 12)
        Me.LinkLabel48.TabIndex = 3
        Me.LinkLabel48.TabStop = True
        Me.LinkLabel48.Text = "拉框打印"
        '
        'LinkLabel49
        '
        Me.LinkLabel49.AutoSize = True
        Me.LinkLabel49.LinkColor = System.Drawing.Color.Teal
        Me.LinkLabel49.Location = New System.Drawing.Point(163, 291)
        Me.LinkLabel49.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel49.Name = "LinkLabel49"
        Me.LinkLabel49.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel49.TabIndex = 3
        Me.LinkLabel49.TabStop = True
        Me.LinkLabel49.Text = "<xk-5-230>"
        '
        'LinkLabel50
        '
        Me.LinkLabel50.AutoSize = True
        Me.LinkLabel50.LinkColor = System.Drawing.Color.Teal
        Me.LinkLabel50.Location = New System.Drawing.Point(3, 309)
        Me.LinkLabel50.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel50.Name = "LinkLabel50"
        Me.LinkLabel50.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel50.TabIndex = 3
        Me.LinkLabel50.TabStop = True
        Me.LinkLabel50.Text = "<zj-54-30>"
        '
        'LinkLabel51
        '
        Me.LinkLabel51.AutoSize = True
        Me.LinkLabel51.LinkColor = System.Drawing.Color.Teal
        Me.LinkLabel51.Location = New System.Drawing.Point(74, 309)
        Me.LinkLabel51.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel51.Name = "LinkLabel51"
        Me.LinkLabel51.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel51.TabIndex = 3
        Me.LinkLabel51.TabStop = True
        Me.LinkLabel51.Text = "<hx-54-30>"
        '
        'LinkLabel52
        '
        Me.LinkLabel52.AutoSize = True
        Me.LinkLabel52.LinkColor = System.Drawing.Color.Teal
        Me.LinkLabel52.Location = New System.Drawing.Point(145, 309)
        Me.LinkLabel52.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel52.Name = "LinkLabel52"
        Me.LinkLabel52.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel52.TabIndex = 3
        Me.LinkLabel52.TabStop = True
        Me.LinkLabel52.Text = "<rx-54-30>"
        '
        'LinkLabel53
        '
        Me.LinkLabel53.AutoSize = True
        Me.LinkLabel53.LinkColor = System.Drawing.Color.Teal
        Me.LinkLabel53.Location = New System.Drawing.Point(216, 309)
        Me.LinkLabel53.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel53.Name = "LinkLabel53"
        Me.LinkLabel53.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel53.TabIndex = 3
        Me.LinkLabel53.TabStop = True
        Me.LinkLabel53.Text = "<kk-54-30>"
        '
        'LinkLabel54
        '
        Me.LinkLabel54.AutoSize = True
        Me.LinkLabel54.LinkColor = System.Drawing.Color.Teal
        Me.LinkLabel54.Location = New System.Drawing.Point(3, 327)
        Me.LinkLabel54.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel54.Name = "LinkLabel54"
        Me.LinkLabel54.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel54.TabIndex = 3
        Me.LinkLabel54.TabStop = True
        Me.LinkLabel54.Text = "<dg-54-30>"
        '
        'LinkLabel55
        '
        Me.LinkLabel55.AutoSize = True
        Me.LinkLabel55.LinkColor = System.Drawing.Color.Teal
        Me.LinkLabel55.Location = New System.Drawing.Point(74, 327)
        Me.LinkLabel55.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel55.Name = "LinkLabel55"
        Me.LinkLabel55.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel55.TabIndex = 3
        Me.LinkLabel55.TabStop = True
        Me.LinkLabel55.Text = "<dh-54-30>"
        '
        'LinkLabel56
        '
        Me.LinkLabel56.AutoSize = True
        Me.LinkLabel56.LinkColor = System.Drawing.Color.Teal
        Me.LinkLabel56.Location = New System.Drawing.Point(145, 327)
        Me.LinkLabel56.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel56.Name = "LinkLabel56"
        Me.LinkLabel56.Size = New System.Drawing.Size(83, 12)
        Me.LinkLabel56.TabIndex = 3
        Me.LinkLabel56.TabStop = True
        Me.LinkLabel56.Text = "<dw-54-30-1>"
        '
        'LinkLabel57
        '
        Me.LinkLabel57.AutoSize = True
        Me.LinkLabel57.LinkColor = System.Drawing.Color.Teal
        Me.LinkLabel57.Location = New System.Drawing.Point(3, 345)
        Me.LinkLabel57.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel57.Name = "LinkLabel57"
        Me.LinkLabel57.Size = New System.Drawing.Size(83, 12)
        Me.LinkLabel57.TabIndex = 3
        Me.LinkLabel57.TabStop = True
        Me.LinkLabel57.Text = "<zdr-54-30-1>"
        '
        'LinkLabel58
        '
        Me.LinkLabel58.AutoSize = True
        Me.LinkLabel58.LinkColor = System.Drawing.Color.Teal
        Me.LinkLabel58.Location = New System.Drawing.Point(92, 345)
        Me.LinkLabel58.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel58.Name = "LinkLabel58"
        Me.LinkLabel58.Size = New System.Drawing.Size(83, 12)
        Me.LinkLabel58.TabIndex = 3
        Me.LinkLabel58.TabStop = True
        Me.LinkLabel58.Text = "<fdr-54-30-1>"
        '
        'LinkLabel59
        '
        Me.LinkLabel59.AutoSize = True
        Me.LinkLabel59.LinkColor = System.Drawing.Color.Teal
        Me.LinkLabel59.Location = New System.Drawing.Point(181, 345)
        Me.LinkLabel59.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel59.Name = "LinkLabel59"
        Me.LinkLabel59.Size = New System.Drawing.Size(83, 12)
        Me.LinkLabel59.TabIndex = 3
        Me.LinkLabel59.TabStop = True
        Me.LinkLabel59.Text = "<sdr-54-30-1>"
        '
        'LinkLabel60
        '
        Me.LinkLabel60.AutoSize = True
        Me.LinkLabel60.LinkColor = System.Drawing.Color.Teal
        Me.LinkLabel60.Location = New System.Drawing.Point(3, 363)
        Me.LinkLabel60.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel60.Name = "LinkLabel60"
        Me.LinkLabel60.Size = New System.Drawing.Size(83, 12)
        Me.LinkLabel60.TabIndex = 3
        Me.LinkLabel60.TabStop = True
        Me.LinkLabel60.Text = "<wdr-54-30-1>"
        '
        'LinkLabel61
        '
        Me.LinkLabel61.AutoSize = True
        Me.LinkLabel61.LinkColor = System.Drawing.Color.Teal
        Me.LinkLabel61.Location = New System.Drawing.Point(92, 363)
        Me.LinkLabel61.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel61.Name = "LinkLabel61"
        Me.LinkLabel61.Size = New System.Drawing.Size(83, 12)
        Me.LinkLabel61.TabIndex = 3
        Me.LinkLabel61.TabStop = True
        Me.LinkLabel61.Text = "<wxr-54-30-1>"
        '
        'LinkLabel67
        '
        Me.LinkLabel67.AutoSize = True
        Me.LinkLabel67.Location = New System.Drawing.Point(3, 381)
        Me.LinkLabel67.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel67.Name = "LinkLabel67"
        Me.LinkLabel67.Size = New System.Drawing.Size(137, 12)
        Me.LinkLabel67.TabIndex = 13
        Me.LinkLabel67.TabStop = True
        Me.LinkLabel67.Text = "顶部信息-多-二维码>"
        '
        'LinkLabel68
        '
        Me.LinkLabel68.AutoSize = True
        Me.LinkLabel68.Location = New System.Drawing.Point(146, 381)
        Me.LinkLabel68.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel68.Name = "LinkLabel68"
        Me.LinkLabel68.Size = New System.Drawing.Size(137, 12)
        Me.LinkLabel68.TabIndex = 13
        Me.LinkLabel68.TabStop = True
        Me.LinkLabel68.Text = "顶部信息-多-二位码>"
        '
        'LinkLabel69
        '
        Me.LinkLabel69.AutoSize = True
        Me.LinkLabel69.Location = New System.Drawing.Point(3, 399)
        Me.LinkLabel69.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel69.Name = "LinkLabel69"
        Me.LinkLabel69.Size = New System.Drawing.Size(143, 12)
        Me.LinkLabel69.TabIndex = 13
        Me.LinkLabel69.TabStop = True
        Me.LinkLabel69.Text = "顶部信息-多-二寻枚>"
        '
        'LinkLabel70
        '
        Me.LinkLabel70.AutoSize = True
        Me.LinkLabel70.Location = New System.Drawing.Point(3, 417)
        Me.LinkLabel70.Margin = New System.Windows.Forms.Padding(3)
        Me.LinkLabel70.Name = "LinkLabel70"
        Me.LinkLabel70.Size = New System.Drawing.Size(143, 12)
        Me.LinkLabel70.TabIndex = 13
        Me.LinkLabel70.TabStop = True
        Me.LinkLabel70.Text = "二寻码二寸六枚-二维>"
        '
        '修改模板
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.background
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1047, 530)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "修改模板"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "修改模板"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel2修改模板父.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel2标签.ResumeLayout(False)
        Me.FlowLayoutPanel1常用标签.ResumeLayout(False)
        Me.FlowLayoutPanel1常用标签.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
