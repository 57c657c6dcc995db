<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 添加供应商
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
        Me.components = New System.ComponentModel.Container()
        Me.Panel1父 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ComboBox1分类 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Button1关闭窗口 = New System.Windows.Forms.Button()
        Me.Button1保存新增 = New System.Windows.Forms.Button()
        Me.Button1确定保存 = New System.Windows.Forms.Button()
        Me.TextBox1门市地址 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox1工厂地址 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox1网址 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox1邮箱 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox1传真 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox1电话 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox1QQ = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox1手机 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox1联系人 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox1名称 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1父.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1父
        '
        Me.Panel1父.BackColor = System.Drawing.Color.Transparent
        Me.Panel1父.Controls.Add(Me.PictureBox2)
        Me.Panel1父.Controls.Add(Me.ComboBox1分类)
        Me.Panel1父.Controls.Add(Me.Label11)
        Me.Panel1父.Controls.Add(Me.Button1关闭窗口)
        Me.Panel1父.Controls.Add(Me.Button1保存新增)
        Me.Panel1父.Controls.Add(Me.Button1确定保存)
        Me.Panel1父.Controls.Add(Me.TextBox1门市地址)
        Me.Panel1父.Controls.Add(Me.Label10)
        Me.Panel1父.Controls.Add(Me.TextBox1工厂地址)
        Me.Panel1父.Controls.Add(Me.Label9)
        Me.Panel1父.Controls.Add(Me.TextBox1网址)
        Me.Panel1父.Controls.Add(Me.Label8)
        Me.Panel1父.Controls.Add(Me.TextBox1邮箱)
        Me.Panel1父.Controls.Add(Me.Label7)
        Me.Panel1父.Controls.Add(Me.TextBox1传真)
        Me.Panel1父.Controls.Add(Me.Label6)
        Me.Panel1父.Controls.Add(Me.TextBox1电话)
        Me.Panel1父.Controls.Add(Me.Label5)
        Me.Panel1父.Controls.Add(Me.TextBox1QQ)
        Me.Panel1父.Controls.Add(Me.Label4)
        Me.Panel1父.Controls.Add(Me.TextBox1手机)
        Me.Panel1父.Controls.Add(Me.Label3)
        Me.Panel1父.Controls.Add(Me.TextBox1联系人)
        Me.Panel1父.Controls.Add(Me.Label2)
        Me.Panel1父.Controls.Add(Me.TextBox1名称)
        Me.Panel1父.Controls.Add(Me.Label1)
        Me.Panel1父.Controls.Add(Me.PictureBox1)
        Me.Panel1父.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1父.Location = New System.Drawing.Point(0, 0)
        Me.Panel1父.Name = "Panel1父"
        Me.Panel1父.Size = New System.Drawing.Size(472, 355)
        Me.Panel1父.TabIndex = 0
        '
        'PictureBox2
        '
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = Global.norrivan.My.Resources.Resources.主网页
        Me.PictureBox2.Location = New System.Drawing.Point(448, 132)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(15, 16)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 25
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "测试网址是否可用")
        '
        'ComboBox1分类
        '
        Me.ComboBox1分类.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1分类.FormattingEnabled = True
        Me.ComboBox1分类.Location = New System.Drawing.Point(62, 129)
        Me.ComboBox1分类.Name = "ComboBox1分类"
        Me.ComboBox1分类.Size = New System.Drawing.Size(100, 20)
        Me.ComboBox1分类.TabIndex = 23
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(3, 132)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 12)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "供应商分类"
        '
        'Button1关闭窗口
        '
        Me.Button1关闭窗口.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button1关闭窗口.BackgroundImage = Global.norrivan.My.Resources.Resources.LW3
        Me.Button1关闭窗口.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1关闭窗口.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1关闭窗口.ForeColor = System.Drawing.Color.White
        Me.Button1关闭窗口.Image = Global.norrivan.My.Resources.Resources.删除
        Me.Button1关闭窗口.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1关闭窗口.Location = New System.Drawing.Point(334, 308)
        Me.Button1关闭窗口.Name = "Button1关闭窗口"
        Me.Button1关闭窗口.Size = New System.Drawing.Size(111, 35)
        Me.Button1关闭窗口.TabIndex = 21
        Me.Button1关闭窗口.Text = "关闭窗口"
        Me.Button1关闭窗口.UseVisualStyleBackColor = True
        '
        'Button1保存新增
        '
        Me.Button1保存新增.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button1保存新增.BackgroundImage = Global.norrivan.My.Resources.Resources.LW3
        Me.Button1保存新增.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1保存新增.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1保存新增.ForeColor = System.Drawing.Color.White
        Me.Button1保存新增.Image = Global.norrivan.My.Resources.Resources.LW1
        Me.Button1保存新增.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1保存新增.Location = New System.Drawing.Point(100, 308)
        Me.Button1保存新增.Name = "Button1保存新增"
        Me.Button1保存新增.Size = New System.Drawing.Size(111, 35)
        Me.Button1保存新增.TabIndex = 20
        Me.Button1保存新增.Text = "保存并新增"
        Me.Button1保存新增.UseVisualStyleBackColor = True
        '
        'Button1确定保存
        '
        Me.Button1确定保存.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button1确定保存.BackgroundImage = Global.norrivan.My.Resources.Resources.LW3
        Me.Button1确定保存.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1确定保存.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1确定保存.ForeColor = System.Drawing.Color.White
        Me.Button1确定保存.Image = Global.norrivan.My.Resources.Resources.LW1
        Me.Button1确定保存.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1确定保存.Location = New System.Drawing.Point(217, 308)
        Me.Button1确定保存.Name = "Button1确定保存"
        Me.Button1确定保存.Size = New System.Drawing.Size(111, 35)
        Me.Button1确定保存.TabIndex = 20
        Me.Button1确定保存.Text = "确定保存"
        Me.Button1确定保存.UseVisualStyleBackColor = True
        '
        'TextBox1门市地址
        '
        Me.TextBox1门市地址.Location = New System.Drawing.Point(62, 242)
        Me.TextBox1门市地址.Multiline = True
        Me.TextBox1门市地址.Name = "TextBox1门市地址"
        Me.TextBox1门市地址.Size = New System.Drawing.Size(394, 54)
        Me.TextBox1门市地址.TabIndex = 19
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 245)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 12)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "门市地址"
        '
        'TextBox1工厂地址
        '
        Me.TextBox1工厂地址.Location = New System.Drawing.Point(62, 171)
        Me.TextBox1工厂地址.Multiline = True
        Me.TextBox1工厂地址.Name = "TextBox1工厂地址"
        Me.TextBox1工厂地址.Size = New System.Drawing.Size(394, 65)
        Me.TextBox1工厂地址.TabIndex = 17
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 174)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 12)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "工厂地址"
        '
        'TextBox1网址
        '
        Me.TextBox1网址.Location = New System.Drawing.Point(209, 129)
        Me.TextBox1网址.Name = "TextBox1网址"
        Me.TextBox1网址.Size = New System.Drawing.Size(236, 21)
        Me.TextBox1网址.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(168, 132)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 12)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "网址:"
        '
        'TextBox1邮箱
        '
        Me.TextBox1邮箱.Location = New System.Drawing.Point(356, 93)
        Me.TextBox1邮箱.Name = "TextBox1邮箱"
        Me.TextBox1邮箱.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1邮箱.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(315, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 12)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "邮箱:"
        '
        'TextBox1传真
        '
        Me.TextBox1传真.Location = New System.Drawing.Point(209, 93)
        Me.TextBox1传真.Name = "TextBox1传真"
        Me.TextBox1传真.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1传真.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(168, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "传真:"
        '
        'TextBox1电话
        '
        Me.TextBox1电话.Location = New System.Drawing.Point(62, 93)
        Me.TextBox1电话.Name = "TextBox1电话"
        Me.TextBox1电话.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1电话.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(24, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "电话:"
        '
        'TextBox1QQ
        '
        Me.TextBox1QQ.Location = New System.Drawing.Point(356, 52)
        Me.TextBox1QQ.Name = "TextBox1QQ"
        Me.TextBox1QQ.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1QQ.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(327, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "QQ:"
        '
        'TextBox1手机
        '
        Me.TextBox1手机.Location = New System.Drawing.Point(209, 52)
        Me.TextBox1手机.Name = "TextBox1手机"
        Me.TextBox1手机.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1手机.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(168, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "手机:"
        '
        'TextBox1联系人
        '
        Me.TextBox1联系人.Location = New System.Drawing.Point(62, 52)
        Me.TextBox1联系人.Name = "TextBox1联系人"
        Me.TextBox1联系人.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1联系人.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "联系人:"
        '
        'TextBox1名称
        '
        Me.TextBox1名称.Location = New System.Drawing.Point(62, 17)
        Me.TextBox1名称.Name = "TextBox1名称"
        Me.TextBox1名称.Size = New System.Drawing.Size(394, 21)
        Me.TextBox1名称.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "名称:"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.PictureBox1.Image = Global.norrivan.My.Resources.Resources.LW007
        Me.PictureBox1.Location = New System.Drawing.Point(5, 297)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(198, 65)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 24
        Me.PictureBox1.TabStop = False
        '
        '添加供应商
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.norrivan.My.Resources.Resources.手风琴背景
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(472, 355)
        Me.Controls.Add(Me.Panel1父)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "添加供应商"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "添加供应商"
        Me.Panel1父.ResumeLayout(False)
        Me.Panel1父.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1父 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1名称 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1联系人 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1手机 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox1QQ As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox1电话 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox1传真 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox1邮箱 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox1网址 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1工厂地址 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox1门市地址 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button1确定保存 As System.Windows.Forms.Button
    Friend WithEvents Button1关闭窗口 As System.Windows.Forms.Button
    Friend WithEvents Button1保存新增 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1分类 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
