<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_备份数据到U盘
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button1开始备份 = New System.Windows.Forms.Button
        Me.Label1状态 = New System.Windows.Forms.Label
        Me.CheckBox1产品图片文件 = New System.Windows.Forms.CheckBox
        Me.CheckBox1打印模板文件 = New System.Windows.Forms.CheckBox
        Me.CheckBox1备份数据库 = New System.Windows.Forms.CheckBox
        Me.Button1选择目录 = New System.Windows.Forms.Button
        Me.TextBox1U盘目录 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1备份 = New System.Windows.Forms.TabPage
        Me.TabPage2恢复 = New System.Windows.Forms.TabPage
        Me.Button1开始恢复 = New System.Windows.Forms.Button
        Me.TextBox1恢复U盘目录 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.CheckBox1恢复产品图片文件 = New System.Windows.Forms.CheckBox
        Me.Button1恢复选择目录 = New System.Windows.Forms.Button
        Me.CheckBox1恢复打印模板报表文件 = New System.Windows.Forms.CheckBox
        Me.CheckBox1恢复数据库文件 = New System.Windows.Forms.CheckBox
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1备份.SuspendLayout()
        Me.TabPage2恢复.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.ForeColor = System.Drawing.Color.Black
        Me.Panel1.Location = New System.Drawing.Point(0, 60)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(560, 212)
        Me.Panel1.TabIndex = 0
        '
        'Button1开始备份
        '
        Me.Button1开始备份.BackgroundImage = Global.norrivan.My.Resources.Resources.button1
        Me.Button1开始备份.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1开始备份.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1开始备份.ForeColor = System.Drawing.Color.White
        Me.Button1开始备份.Location = New System.Drawing.Point(175, 117)
        Me.Button1开始备份.Name = "Button1开始备份"
        Me.Button1开始备份.Size = New System.Drawing.Size(181, 61)
        Me.Button1开始备份.TabIndex = 7
        Me.Button1开始备份.Text = "开 始 备 份"
        Me.Button1开始备份.UseVisualStyleBackColor = True
        '
        'Label1状态
        '
        Me.Label1状态.AutoSize = True
        Me.Label1状态.Location = New System.Drawing.Point(56, 97)
        Me.Label1状态.Name = "Label1状态"
        Me.Label1状态.Size = New System.Drawing.Size(0, 12)
        Me.Label1状态.TabIndex = 6
        '
        'CheckBox1产品图片文件
        '
        Me.CheckBox1产品图片文件.AutoSize = True
        Me.CheckBox1产品图片文件.Location = New System.Drawing.Point(307, 61)
        Me.CheckBox1产品图片文件.Name = "CheckBox1产品图片文件"
        Me.CheckBox1产品图片文件.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox1产品图片文件.TabIndex = 5
        Me.CheckBox1产品图片文件.Text = "产品图片文件"
        Me.CheckBox1产品图片文件.UseVisualStyleBackColor = True
        '
        'CheckBox1打印模板文件
        '
        Me.CheckBox1打印模板文件.AutoSize = True
        Me.CheckBox1打印模板文件.Checked = True
        Me.CheckBox1打印模板文件.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1打印模板文件.Location = New System.Drawing.Point(181, 61)
        Me.CheckBox1打印模板文件.Name = "CheckBox1打印模板文件"
        Me.CheckBox1打印模板文件.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox1打印模板文件.TabIndex = 4
        Me.CheckBox1打印模板文件.Text = "打印模板报表文件"
        Me.CheckBox1打印模板文件.UseVisualStyleBackColor = True
        '
        'CheckBox1备份数据库
        '
        Me.CheckBox1备份数据库.AutoSize = True
        Me.CheckBox1备份数据库.Checked = True
        Me.CheckBox1备份数据库.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1备份数据库.Location = New System.Drawing.Point(58, 61)
        Me.CheckBox1备份数据库.Name = "CheckBox1备份数据库"
        Me.CheckBox1备份数据库.Size = New System.Drawing.Size(108, 16)
        Me.CheckBox1备份数据库.TabIndex = 3
        Me.CheckBox1备份数据库.Text = "数据库(必选)"
        Me.CheckBox1备份数据库.UseVisualStyleBackColor = True
        '
        'Button1选择目录
        '
        Me.Button1选择目录.BackgroundImage = Global.norrivan.My.Resources.Resources.button1
        Me.Button1选择目录.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1选择目录.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1选择目录.ForeColor = System.Drawing.Color.White
        Me.Button1选择目录.Location = New System.Drawing.Point(428, 20)
        Me.Button1选择目录.Name = "Button1选择目录"
        Me.Button1选择目录.Size = New System.Drawing.Size(87, 23)
        Me.Button1选择目录.TabIndex = 2
        Me.Button1选择目录.Text = "选 择 目 录"
        Me.Button1选择目录.UseVisualStyleBackColor = True
        '
        'TextBox1U盘目录
        '
        Me.TextBox1U盘目录.Location = New System.Drawing.Point(58, 21)
        Me.TextBox1U盘目录.Name = "TextBox1U盘目录"
        Me.TextBox1U盘目录.ReadOnly = True
        Me.TextBox1U盘目录.Size = New System.Drawing.Size(369, 21)
        Me.TextBox1U盘目录.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "U盘目录"
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = Global.norrivan.My.Resources.Resources.panel2
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(560, 60)
        Me.Panel2.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("宋体", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label2.Location = New System.Drawing.Point(29, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 24)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "数据备份"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1备份)
        Me.TabControl1.Controls.Add(Me.TabPage2恢复)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(560, 212)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1备份
        '
        Me.TabPage1备份.Controls.Add(Me.Button1开始备份)
        Me.TabPage1备份.Controls.Add(Me.TextBox1U盘目录)
        Me.TabPage1备份.Controls.Add(Me.Label1状态)
        Me.TabPage1备份.Controls.Add(Me.Label1)
        Me.TabPage1备份.Controls.Add(Me.CheckBox1产品图片文件)
        Me.TabPage1备份.Controls.Add(Me.Button1选择目录)
        Me.TabPage1备份.Controls.Add(Me.CheckBox1打印模板文件)
        Me.TabPage1备份.Controls.Add(Me.CheckBox1备份数据库)
        Me.TabPage1备份.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1备份.Name = "TabPage1备份"
        Me.TabPage1备份.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1备份.Size = New System.Drawing.Size(552, 186)
        Me.TabPage1备份.TabIndex = 0
        Me.TabPage1备份.Text = "数据备份"
        Me.TabPage1备份.UseVisualStyleBackColor = True
        '
        'TabPage2恢复
        '
        Me.TabPage2恢复.Controls.Add(Me.Button1开始恢复)
        Me.TabPage2恢复.Controls.Add(Me.TextBox1恢复U盘目录)
        Me.TabPage2恢复.Controls.Add(Me.Label3)
        Me.TabPage2恢复.Controls.Add(Me.Label4)
        Me.TabPage2恢复.Controls.Add(Me.CheckBox1恢复产品图片文件)
        Me.TabPage2恢复.Controls.Add(Me.Button1恢复选择目录)
        Me.TabPage2恢复.Controls.Add(Me.CheckBox1恢复打印模板报表文件)
        Me.TabPage2恢复.Controls.Add(Me.CheckBox1恢复数据库文件)
        Me.TabPage2恢复.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2恢复.Name = "TabPage2恢复"
        Me.TabPage2恢复.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2恢复.Size = New System.Drawing.Size(552, 186)
        Me.TabPage2恢复.TabIndex = 1
        Me.TabPage2恢复.Text = "数据恢复"
        Me.TabPage2恢复.UseVisualStyleBackColor = True
        '
        'Button1开始恢复
        '
        Me.Button1开始恢复.BackgroundImage = Global.norrivan.My.Resources.Resources.button
        Me.Button1开始恢复.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1开始恢复.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1开始恢复.ForeColor = System.Drawing.Color.White
        Me.Button1开始恢复.Location = New System.Drawing.Point(175, 117)
        Me.Button1开始恢复.Name = "Button1开始恢复"
        Me.Button1开始恢复.Size = New System.Drawing.Size(181, 61)
        Me.Button1开始恢复.TabIndex = 15
        Me.Button1开始恢复.Text = "开 始 恢 复"
        Me.Button1开始恢复.UseVisualStyleBackColor = True
        '
        'TextBox1恢复U盘目录
        '
        Me.TextBox1恢复U盘目录.Location = New System.Drawing.Point(58, 21)
        Me.TextBox1恢复U盘目录.Name = "TextBox1恢复U盘目录"
        Me.TextBox1恢复U盘目录.ReadOnly = True
        Me.TextBox1恢复U盘目录.Size = New System.Drawing.Size(369, 21)
        Me.TextBox1恢复U盘目录.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(56, 97)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 12)
        Me.Label3.TabIndex = 14
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "U盘目录"
        '
        'CheckBox1恢复产品图片文件
        '
        Me.CheckBox1恢复产品图片文件.AutoSize = True
        Me.CheckBox1恢复产品图片文件.Location = New System.Drawing.Point(307, 61)
        Me.CheckBox1恢复产品图片文件.Name = "CheckBox1恢复产品图片文件"
        Me.CheckBox1恢复产品图片文件.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox1恢复产品图片文件.TabIndex = 13
        Me.CheckBox1恢复产品图片文件.Text = "产品图片文件"
        Me.CheckBox1恢复产品图片文件.UseVisualStyleBackColor = True
        '
        'Button1恢复选择目录
        '
        Me.Button1恢复选择目录.BackgroundImage = Global.norrivan.My.Resources.Resources.button
        Me.Button1恢复选择目录.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1恢复选择目录.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1恢复选择目录.ForeColor = System.Drawing.Color.White
        Me.Button1恢复选择目录.Location = New System.Drawing.Point(428, 20)
        Me.Button1恢复选择目录.Name = "Button1恢复选择目录"
        Me.Button1恢复选择目录.Size = New System.Drawing.Size(87, 23)
        Me.Button1恢复选择目录.TabIndex = 10
        Me.Button1恢复选择目录.Text = "选 择 目 录"
        Me.Button1恢复选择目录.UseVisualStyleBackColor = True
        '
        'CheckBox1恢复打印模板报表文件
        '
        Me.CheckBox1恢复打印模板报表文件.AutoSize = True
        Me.CheckBox1恢复打印模板报表文件.Checked = True
        Me.CheckBox1恢复打印模板报表文件.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1恢复打印模板报表文件.Location = New System.Drawing.Point(181, 61)
        Me.CheckBox1恢复打印模板报表文件.Name = "CheckBox1恢复打印模板报表文件"
        Me.CheckBox1恢复打印模板报表文件.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox1恢复打印模板报表文件.TabIndex = 12
        Me.CheckBox1恢复打印模板报表文件.Text = "打印模板报表文件"
        Me.CheckBox1恢复打印模板报表文件.UseVisualStyleBackColor = True
        '
        'CheckBox1恢复数据库文件
        '
        Me.CheckBox1恢复数据库文件.AutoSize = True
        Me.CheckBox1恢复数据库文件.Checked = True
        Me.CheckBox1恢复数据库文件.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1恢复数据库文件.Location = New System.Drawing.Point(58, 61)
        Me.CheckBox1恢复数据库文件.Name = "CheckBox1恢复数据库文件"
        Me.CheckBox1恢复数据库文件.Size = New System.Drawing.Size(108, 16)
        Me.CheckBox1恢复数据库文件.TabIndex = 11
        Me.CheckBox1恢复数据库文件.Text = "数据库(必选)"
        Me.CheckBox1恢复数据库文件.UseVisualStyleBackColor = True
        '
        'Form2_备份数据到U盘
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 273)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2_备份数据到U盘"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "数据备份"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1备份.ResumeLayout(False)
        Me.TabPage1备份.PerformLayout()
        Me.TabPage2恢复.ResumeLayout(False)
        Me.TabPage2恢复.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1选择目录 As System.Windows.Forms.Button
    Friend WithEvents TextBox1U盘目录 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1产品图片文件 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1打印模板文件 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1备份数据库 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1开始备份 As System.Windows.Forms.Button
    Friend WithEvents Label1状态 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1备份 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2恢复 As System.Windows.Forms.TabPage
    Friend WithEvents Button1开始恢复 As System.Windows.Forms.Button
    Friend WithEvents TextBox1恢复U盘目录 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1恢复产品图片文件 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1恢复选择目录 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1恢复打印模板报表文件 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1恢复数据库文件 As System.Windows.Forms.CheckBox
End Class
