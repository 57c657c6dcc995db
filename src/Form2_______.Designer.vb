<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_初始化数据库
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

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.CheckBox1出入库单 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1客户中心 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1供应商 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1产品分类 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1产品中心 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1系统登录日志 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1登录用户 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox1密码 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1退出初始化 = New System.Windows.Forms.Button()
        Me.Button1确定初始化 = New System.Windows.Forms.Button()
        Me.Label1标题 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = My.Resources.Resources.背景图片
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.TextBox1密码)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Button1退出初始化)
        Me.Panel1.Controls.Add(Me.Button1确定初始化)
        Me.Panel1.Controls.Add(Me.Label1标题)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(383, 318)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(12, 165)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(362, 100)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "选择功能"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.CheckBox1出入库单)
        Me.Panel2.Controls.Add(Me.CheckBox1客户中心)
        Me.Panel2.Controls.Add(Me.CheckBox1供应商)
        Me.Panel2.Controls.Add(Me.CheckBox1产品分类)
        Me.Panel2.Controls.Add(Me.CheckBox1产品中心)
        Me.Panel2.Controls.Add(Me.CheckBox1系统登录日志)
        Me.Panel2.Controls.Add(Me.CheckBox1登录用户)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Panel2.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Panel2.Location = New System.Drawing.Point(3, 25)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(356, 72)
        Me.Panel2.TabIndex = 6
        '
        'CheckBox1出入库单
        '
        Me.CheckBox1出入库单.AutoSize = True
        Me.CheckBox1出入库单.Checked = True
        Me.CheckBox1出入库单.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1出入库单.Location = New System.Drawing.Point(179, 37)
        Me.CheckBox1出入库单.Name = "CheckBox1出入库单"
        Me.CheckBox1出入库单.Size = New System.Drawing.Size(84, 23)
        Me.CheckBox1出入库单.TabIndex = 5
        Me.CheckBox1出入库单.Text = "出入库单"
        Me.CheckBox1出入库单.UseVisualStyleBackColor = True
        '
        'CheckBox1客户中心
        '
        Me.CheckBox1客户中心.AutoSize = True
        Me.CheckBox1客户中心.Checked = True
        Me.CheckBox1客户中心.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1客户中心.Location = New System.Drawing.Point(85, 37)
        Me.CheckBox1客户中心.Name = "CheckBox1客户中心"
        Me.CheckBox1客户中心.Size = New System.Drawing.Size(84, 23)
        Me.CheckBox1客户中心.TabIndex = 5
        Me.CheckBox1客户中心.Text = "客户中心"
        Me.CheckBox1客户中心.UseVisualStyleBackColor = True
        '
        'CheckBox1供应商
        '
        Me.CheckBox1供应商.AutoSize = True
        Me.CheckBox1供应商.Checked = True
        Me.CheckBox1供应商.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1供应商.Location = New System.Drawing.Point(7, 37)
        Me.CheckBox1供应商.Name = "CheckBox1供应商"
        Me.CheckBox1供应商.Size = New System.Drawing.Size(70, 23)
        Me.CheckBox1供应商.TabIndex = 5
        Me.CheckBox1供应商.Text = "供应商"
        Me.CheckBox1供应商.UseVisualStyleBackColor = True
        '
        'CheckBox1产品分类
        '
        Me.CheckBox1产品分类.AutoSize = True
        Me.CheckBox1产品分类.Checked = True
        Me.CheckBox1产品分类.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1产品分类.Location = New System.Drawing.Point(269, 37)
        Me.CheckBox1产品分类.Name = "CheckBox1产品分类"
        Me.CheckBox1产品分类.Size = New System.Drawing.Size(84, 23)
        Me.CheckBox1产品分类.TabIndex = 5
        Me.CheckBox1产品分类.Text = "产品分类"
        Me.CheckBox1产品分类.UseVisualStyleBackColor = True
        '
        'CheckBox1产品中心
        '
        Me.CheckBox1产品中心.AutoSize = True
        Me.CheckBox1产品中心.Checked = True
        Me.CheckBox1产品中心.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1产品中心.Location = New System.Drawing.Point(205, 8)
        Me.CheckBox1产品中心.Name = "CheckBox1产品中心"
        Me.CheckBox1产品中心.Size = New System.Drawing.Size(84, 23)
        Me.CheckBox1产品中心.TabIndex = 5
        Me.CheckBox1产品中心.Text = "产品中心"
        Me.CheckBox1产品中心.UseVisualStyleBackColor = True
        '
        'CheckBox1系统登录日志
        '
        Me.CheckBox1系统登录日志.AutoSize = True
        Me.CheckBox1系统登录日志.Checked = True
        Me.CheckBox1系统登录日志.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1系统登录日志.Location = New System.Drawing.Point(89, 8)
        Me.CheckBox1系统登录日志.Name = "CheckBox1系统登录日志"
        Me.CheckBox1系统登录日志.Size = New System.Drawing.Size(112, 23)
        Me.CheckBox1系统登录日志.TabIndex = 5
        Me.CheckBox1系统登录日志.Text = "系统登录日志"
        Me.CheckBox1系统登录日志.UseVisualStyleBackColor = True
        '
        'CheckBox1登录用户
        '
        Me.CheckBox1登录用户.AutoSize = True
        Me.CheckBox1登录用户.Checked = True
        Me.CheckBox1登录用户.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1登录用户.Location = New System.Drawing.Point(7, 8)
        Me.CheckBox1登录用户.Name = "CheckBox1登录用户"
        Me.CheckBox1登录用户.Size = New System.Drawing.Size(84, 23)
        Me.CheckBox1登录用户.TabIndex = 5
        Me.CheckBox1登录用户.Text = "登录用户"
        Me.CheckBox1登录用户.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(180, 133)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(141, 26)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "””简用““"
        '
        'TextBox1密码
        '
        Me.TextBox1密码.Location = New System.Drawing.Point(94, 135)
        Me.TextBox1密码.Name = "TextBox1密码"
        Me.TextBox1密码.Size = New System.Drawing.Size(83, 21)
        Me.TextBox1密码.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label1.Location = New System.Drawing.Point(19, 139)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 12)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "创建账号密码："
        '
        'Button1退出初始化
        '
        Me.Button1退出初始化.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button1退出初始化.BackgroundImage = My.Resources.Resources.鱼头图片_20140616015616_248_
        Me.Button1退出初始化.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1退出初始化.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1退出初始化.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1退出初始化.Location = New System.Drawing.Point(194, 270)
        Me.Button1退出初始化.Name = "Button1退出初始化"
        Me.Button1退出初始化.Size = New System.Drawing.Size(135, 41)
        Me.Button1退出初始化.TabIndex = 1
        Me.Button1退出初始化.Text = "退出初始化"
        Me.Button1退出初始化.UseVisualStyleBackColor = True
        '
        'Button1确定初始化
        '
        Me.Button1确定初始化.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button1确定初始化.BackgroundImage = My.Resources.Resources.鱼头图片_20140616015616_248_1
        Me.Button1确定初始化.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1确定初始化.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1确定初始化.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1确定初始化.Location = New System.Drawing.Point(53, 270)
        Me.Button1确定初始化.Name = "Button1确定初始化"
        Me.Button1确定初始化.Size = New System.Drawing.Size(135, 41)
        Me.Button1确定初始化.TabIndex = 1
        Me.Button1确定初始化.Text = "开始初始化"
        Me.Button1确定初始化.UseVisualStyleBackColor = True
        '
        'Label1标题
        '
        Me.Label1标题.Font = New System.Drawing.Font("楷体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1标题.ForeColor = System.Drawing.Color.Yellow
        Me.Label1标题.Location = New System.Drawing.Point(12, 9)
        Me.Label1标题.Name = "Label1标题"
        Me.Label1标题.Size = New System.Drawing.Size(359, 126)
        Me.Label1标题.TabIndex = 0
        Me.Label1标题.Text = "温馨提示：" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "      本操作将会清空该系统所有的数据,然后重新设置初始化数据,并且所有密码" & _
    "的值变为：77 ！"
        Me.Label1标题.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Form2_初始化数据库
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(383, 318)
        Me.Controls.Add(Me.Panel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2_初始化数据库"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "初始化数据库"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1标题 As System.Windows.Forms.Label
    Friend WithEvents Button1确定初始化 As System.Windows.Forms.Button
    Friend WithEvents Button1退出初始化 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1密码 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox1登录用户 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1系统登录日志 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1产品中心 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1产品分类 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1供应商 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1客户中心 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1出入库单 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
