<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_连接SQ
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

    '注意: 下面的过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2_连接SQ))
        Me.Label1连接属性 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1退出程序 = New System.Windows.Forms.Button()
        Me.Button1保存设置 = New System.Windows.Forms.Button()
        Me.Panel1SQL信息 = New System.Windows.Forms.Panel()
        Me.ComboBox1sql数据库 = New System.Windows.Forms.ComboBox()
        Me.TextBox1sql密码 = New System.Windows.Forms.TextBox()
        Me.TextBox1sqlip = New System.Windows.Forms.TextBox()
        Me.TextBox1sql用户名 = New System.Windows.Forms.TextBox()
        Me.TextBox1sql端口 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button1sql连接 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RadioButton1SQL数据库 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1Access数据库 = New System.Windows.Forms.RadioButton()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel1SQL信息.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1连接属性
        '
        Me.Label1连接属性.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Label1连接属性.ForeColor = System.Drawing.Color.Blue
        Me.Label1连接属性.Location = New System.Drawing.Point(68, 104)
        Me.Label1连接属性.Name = "Label1连接属性"
        Me.Label1连接属性.Size = New System.Drawing.Size(204, 17)
        Me.Label1连接属性.TabIndex = 5
        Me.Label1连接属性.Text = "连接属性"
        Me.Label1连接属性.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(222, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(24, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(292, 33)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "首次使用时请先连接Sql或Access数据库"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = Global.norrivan.My.Resources.Resources.连接图片
        Me.PictureBox2.Location = New System.Drawing.Point(2, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(336, 124)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 4
        Me.PictureBox2.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(218, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Button1退出程序)
        Me.Panel1.Controls.Add(Me.Button1保存设置)
        Me.Panel1.Controls.Add(Me.Panel1SQL信息)
        Me.Panel1.Controls.Add(Me.RadioButton1SQL数据库)
        Me.Panel1.Controls.Add(Me.RadioButton1Access数据库)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label1连接属性)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(343, 128)
        Me.Panel1.TabIndex = 6
        '
        'Button1退出程序
        '
        Me.Button1退出程序.BackgroundImage = Global.norrivan.My.Resources.Resources.背景
        Me.Button1退出程序.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1退出程序.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1退出程序.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1退出程序.Location = New System.Drawing.Point(178, 250)
        Me.Button1退出程序.Name = "Button1退出程序"
        Me.Button1退出程序.Size = New System.Drawing.Size(122, 42)
        Me.Button1退出程序.TabIndex = 25
        Me.Button1退出程序.Text = "退出程序"
        Me.Button1退出程序.UseVisualStyleBackColor = True
        '
        'Button1保存设置
        '
        Me.Button1保存设置.BackgroundImage = Global.norrivan.My.Resources.Resources.输入扩展名_保存
        Me.Button1保存设置.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1保存设置.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1保存设置.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1保存设置.Location = New System.Drawing.Point(41, 250)
        Me.Button1保存设置.Name = "Button1保存设置"
        Me.Button1保存设置.Size = New System.Drawing.Size(122, 42)
        Me.Button1保存设置.TabIndex = 24
        Me.Button1保存设置.Text = "保存设置"
        Me.Button1保存设置.UseVisualStyleBackColor = True
        '
        'Panel1SQL信息
        '
        Me.Panel1SQL信息.Controls.Add(Me.ComboBox1sql数据库)
        Me.Panel1SQL信息.Controls.Add(Me.TextBox1sql密码)
        Me.Panel1SQL信息.Controls.Add(Me.TextBox1sqlip)
        Me.Panel1SQL信息.Controls.Add(Me.TextBox1sql用户名)
        Me.Panel1SQL信息.Controls.Add(Me.TextBox1sql端口)
        Me.Panel1SQL信息.Controls.Add(Me.Label6)
        Me.Panel1SQL信息.Controls.Add(Me.Button1sql连接)
        Me.Panel1SQL信息.Controls.Add(Me.Label2)
        Me.Panel1SQL信息.Controls.Add(Me.Label5)
        Me.Panel1SQL信息.Controls.Add(Me.Label3)
        Me.Panel1SQL信息.Controls.Add(Me.Label4)
        Me.Panel1SQL信息.Location = New System.Drawing.Point(3, 152)
        Me.Panel1SQL信息.Name = "Panel1SQL信息"
        Me.Panel1SQL信息.Size = New System.Drawing.Size(335, 93)
        Me.Panel1SQL信息.TabIndex = 23
        '
        'ComboBox1sql数据库
        '
        Me.ComboBox1sql数据库.FormattingEnabled = True
        Me.ComboBox1sql数据库.Location = New System.Drawing.Point(215, 53)
        Me.ComboBox1sql数据库.Name = "ComboBox1sql数据库"
        Me.ComboBox1sql数据库.Size = New System.Drawing.Size(101, 20)
        Me.ComboBox1sql数据库.TabIndex = 22
        '
        'TextBox1sql密码
        '
        Me.TextBox1sql密码.Location = New System.Drawing.Point(215, 26)
        Me.TextBox1sql密码.Name = "TextBox1sql密码"
        Me.TextBox1sql密码.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox1sql密码.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1sql密码.TabIndex = 19
        '
        'TextBox1sqlip
        '
        Me.TextBox1sqlip.Location = New System.Drawing.Point(52, 3)
        Me.TextBox1sqlip.Name = "TextBox1sqlip"
        Me.TextBox1sqlip.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1sqlip.TabIndex = 13
        '
        'TextBox1sql用户名
        '
        Me.TextBox1sql用户名.Location = New System.Drawing.Point(52, 26)
        Me.TextBox1sql用户名.Name = "TextBox1sql用户名"
        Me.TextBox1sql用户名.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1sql用户名.TabIndex = 17
        '
        'TextBox1sql端口
        '
        Me.TextBox1sql端口.Location = New System.Drawing.Point(215, 3)
        Me.TextBox1sql端口.Name = "TextBox1sql端口"
        Me.TextBox1sql端口.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1sql端口.TabIndex = 15
        Me.TextBox1sql端口.Text = "1433"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(28, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "IP："
        '
        'Button1sql连接
        '
        Me.Button1sql连接.BackgroundImage = Global.norrivan.My.Resources.Resources.输入扩展名_保存
        Me.Button1sql连接.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1sql连接.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1sql连接.ForeColor = System.Drawing.Color.Azure
        Me.Button1sql连接.Location = New System.Drawing.Point(52, 53)
        Me.Button1sql连接.Name = "Button1sql连接"
        Me.Button1sql连接.Size = New System.Drawing.Size(100, 23)
        Me.Button1sql连接.TabIndex = 21
        Me.Button1sql连接.Text = "连接数据库"
        Me.Button1sql连接.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(181, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "端口："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(167, 57)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "数据库："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "用户名："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(181, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "密码："
        '
        'RadioButton1SQL数据库
        '
        Me.RadioButton1SQL数据库.AutoSize = True
        Me.RadioButton1SQL数据库.Checked = True
        Me.RadioButton1SQL数据库.Location = New System.Drawing.Point(172, 130)
        Me.RadioButton1SQL数据库.Name = "RadioButton1SQL数据库"
        Me.RadioButton1SQL数据库.Size = New System.Drawing.Size(119, 16)
        Me.RadioButton1SQL数据库.TabIndex = 7
        Me.RadioButton1SQL数据库.TabStop = True
        Me.RadioButton1SQL数据库.Text = "Sql Server数据库"
        Me.RadioButton1SQL数据库.UseVisualStyleBackColor = True
        '
        'RadioButton1Access数据库
        '
        Me.RadioButton1Access数据库.AutoSize = True
        Me.RadioButton1Access数据库.Location = New System.Drawing.Point(11, 130)
        Me.RadioButton1Access数据库.Name = "RadioButton1Access数据库"
        Me.RadioButton1Access数据库.Size = New System.Drawing.Size(155, 16)
        Me.RadioButton1Access数据库.TabIndex = 6
        Me.RadioButton1Access数据库.Text = "Microsoft Access 数据库"
        Me.RadioButton1Access数据库.UseVisualStyleBackColor = True
        '
        'Form2_连接SQ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(343, 128)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2_连接SQ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form2_连接SQ"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel1SQL信息.ResumeLayout(False)
        Me.Panel1SQL信息.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1连接属性 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents RadioButton1SQL数据库 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1Access数据库 As System.Windows.Forms.RadioButton
    Friend WithEvents Button1保存设置 As System.Windows.Forms.Button
    Friend WithEvents Panel1SQL信息 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox1sql数据库 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1sql密码 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1sqlip As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1sql用户名 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1sql端口 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button1sql连接 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button1退出程序 As System.Windows.Forms.Button
End Class
