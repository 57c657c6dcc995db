<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 公司资料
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(公司资料))
        Me.Panel1父框 = New System.Windows.Forms.Panel()
        Me.TextBox1QQ = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox1手机 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button1关闭窗口 = New System.Windows.Forms.Button()
        Me.Button1确定 = New System.Windows.Forms.Button()
        Me.TextBox1联系人 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox1地址 = New System.Windows.Forms.TextBox()
        Me.TextBox1网址 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox1邮箱 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox1传真 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox1电话 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox1公司拼音 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox1公司名称 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1父框.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1父框
        '
        Me.Panel1父框.BackColor = System.Drawing.Color.Transparent
        Me.Panel1父框.Controls.Add(Me.TextBox1QQ)
        Me.Panel1父框.Controls.Add(Me.Label10)
        Me.Panel1父框.Controls.Add(Me.TextBox1手机)
        Me.Panel1父框.Controls.Add(Me.Label9)
        Me.Panel1父框.Controls.Add(Me.Button1关闭窗口)
        Me.Panel1父框.Controls.Add(Me.Button1确定)
        Me.Panel1父框.Controls.Add(Me.TextBox1联系人)
        Me.Panel1父框.Controls.Add(Me.Label8)
        Me.Panel1父框.Controls.Add(Me.TextBox1地址)
        Me.Panel1父框.Controls.Add(Me.TextBox1网址)
        Me.Panel1父框.Controls.Add(Me.Label7)
        Me.Panel1父框.Controls.Add(Me.TextBox1邮箱)
        Me.Panel1父框.Controls.Add(Me.Label6)
        Me.Panel1父框.Controls.Add(Me.Label5)
        Me.Panel1父框.Controls.Add(Me.TextBox1传真)
        Me.Panel1父框.Controls.Add(Me.Label4)
        Me.Panel1父框.Controls.Add(Me.TextBox1电话)
        Me.Panel1父框.Controls.Add(Me.Label3)
        Me.Panel1父框.Controls.Add(Me.TextBox1公司拼音)
        Me.Panel1父框.Controls.Add(Me.Label2)
        Me.Panel1父框.Controls.Add(Me.TextBox1公司名称)
        Me.Panel1父框.Controls.Add(Me.Label1)
        Me.Panel1父框.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1父框.Location = New System.Drawing.Point(0, 0)
        Me.Panel1父框.Name = "Panel1父框"
        Me.Panel1父框.Size = New System.Drawing.Size(434, 290)
        Me.Panel1父框.TabIndex = 0
        '
        'TextBox1QQ
        '
        Me.TextBox1QQ.Location = New System.Drawing.Point(77, 183)
        Me.TextBox1QQ.Name = "TextBox1QQ"
        Me.TextBox1QQ.Size = New System.Drawing.Size(151, 21)
        Me.TextBox1QQ.TabIndex = 9
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(48, 186)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(23, 12)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "QQ："
        '
        'TextBox1手机
        '
        Me.TextBox1手机.Location = New System.Drawing.Point(273, 151)
        Me.TextBox1手机.Name = "TextBox1手机"
        Me.TextBox1手机.Size = New System.Drawing.Size(149, 21)
        Me.TextBox1手机.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(234, 154)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 12)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "手机："
        '
        'Button1关闭窗口
        '
        Me.Button1关闭窗口.BackgroundImage = Global.norrivan.My.Resources.FormTU.BG
        Me.Button1关闭窗口.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1关闭窗口.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1关闭窗口.ForeColor = System.Drawing.Color.White
        Me.Button1关闭窗口.Image = Global.norrivan.My.Resources.FormTU.删除
        Me.Button1关闭窗口.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1关闭窗口.Location = New System.Drawing.Point(220, 246)
        Me.Button1关闭窗口.Name = "Button1关闭窗口"
        Me.Button1关闭窗口.Size = New System.Drawing.Size(107, 35)
        Me.Button1关闭窗口.TabIndex = 12
        Me.Button1关闭窗口.Text = "关闭"
        Me.Button1关闭窗口.UseVisualStyleBackColor = True
        '
        'Button1确定
        '
        Me.Button1确定.BackgroundImage = Global.norrivan.My.Resources.FormTU.BG
        Me.Button1确定.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1确定.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1确定.ForeColor = System.Drawing.Color.White
        Me.Button1确定.Image = Global.norrivan.My.Resources.FormTU.OK
        Me.Button1确定.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1确定.Location = New System.Drawing.Point(107, 246)
        Me.Button1确定.Name = "Button1确定"
        Me.Button1确定.Size = New System.Drawing.Size(107, 35)
        Me.Button1确定.TabIndex = 11
        Me.Button1确定.Text = "确定"
        Me.Button1确定.UseVisualStyleBackColor = True
        '
        'TextBox1联系人
        '
        Me.TextBox1联系人.Location = New System.Drawing.Point(77, 151)
        Me.TextBox1联系人.Name = "TextBox1联系人"
        Me.TextBox1联系人.Size = New System.Drawing.Size(151, 21)
        Me.TextBox1联系人.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(24, 156)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 12)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "联系人："
        '
        'TextBox1地址
        '
        Me.TextBox1地址.Location = New System.Drawing.Point(77, 210)
        Me.TextBox1地址.Name = "TextBox1地址"
        Me.TextBox1地址.Size = New System.Drawing.Size(345, 21)
        Me.TextBox1地址.TabIndex = 10
        '
        'TextBox1网址
        '
        Me.TextBox1网址.Location = New System.Drawing.Point(273, 118)
        Me.TextBox1网址.Name = "TextBox1网址"
        Me.TextBox1网址.Size = New System.Drawing.Size(149, 21)
        Me.TextBox1网址.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(234, 121)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 12)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "网址："
        '
        'TextBox1邮箱
        '
        Me.TextBox1邮箱.Location = New System.Drawing.Point(77, 118)
        Me.TextBox1邮箱.Name = "TextBox1邮箱"
        Me.TextBox1邮箱.Size = New System.Drawing.Size(151, 21)
        Me.TextBox1邮箱.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(36, 123)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 12)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "邮箱："
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(36, 215)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "地址："
        '
        'TextBox1传真
        '
        Me.TextBox1传真.Location = New System.Drawing.Point(273, 84)
        Me.TextBox1传真.Name = "TextBox1传真"
        Me.TextBox1传真.Size = New System.Drawing.Size(149, 21)
        Me.TextBox1传真.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(234, 87)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "传真："
        '
        'TextBox1电话
        '
        Me.TextBox1电话.Location = New System.Drawing.Point(77, 85)
        Me.TextBox1电话.Name = "TextBox1电话"
        Me.TextBox1电话.Size = New System.Drawing.Size(151, 21)
        Me.TextBox1电话.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(36, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "电话："
        '
        'TextBox1公司拼音
        '
        Me.TextBox1公司拼音.Location = New System.Drawing.Point(77, 52)
        Me.TextBox1公司拼音.Name = "TextBox1公司拼音"
        Me.TextBox1公司拼音.Size = New System.Drawing.Size(345, 21)
        Me.TextBox1公司拼音.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(12, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "公司拼音："
        '
        'TextBox1公司名称
        '
        Me.TextBox1公司名称.Location = New System.Drawing.Point(77, 19)
        Me.TextBox1公司名称.Name = "TextBox1公司名称"
        Me.TextBox1公司名称.Size = New System.Drawing.Size(345, 21)
        Me.TextBox1公司名称.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "公司名称："
        '
        '公司资料
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.norrivan.My.Resources.FormTU.背景御花园
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(434, 290)
        Me.Controls.Add(Me.Panel1父框)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "公司资料"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "公司资料"
        Me.Panel1父框.ResumeLayout(False)
        Me.Panel1父框.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1父框 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1公司名称 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1公司拼音 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1电话 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1传真 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox1邮箱 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox1网址 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox1地址 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1联系人 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button1确定 As System.Windows.Forms.Button
    Friend WithEvents Button1关闭窗口 As System.Windows.Forms.Button
    Friend WithEvents TextBox1手机 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox1QQ As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
