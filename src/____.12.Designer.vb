<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 程序注册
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LinkLabel5联系我们 = New System.Windows.Forms.LinkLabel()
        Me.Panel2本地 = New System.Windows.Forms.Panel()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.Button2注册3 = New System.Windows.Forms.Button()
        Me.Button2注册2 = New System.Windows.Forms.Button()
        Me.Button2注册1 = New System.Windows.Forms.Button()
        Me.WebBrowser2企业用户 = New System.Windows.Forms.WebBrowser()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.LinkLabel1输入注册码 = New System.Windows.Forms.LinkLabel()
        Me.Panel1.SuspendLayout()
        Me.Panel2本地.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.LinkLabel1输入注册码)
        Me.Panel1.Controls.Add(Me.LinkLabel5联系我们)
        Me.Panel1.Controls.Add(Me.Panel2本地)
        Me.Panel1.Controls.Add(Me.Button2注册3)
        Me.Panel1.Controls.Add(Me.Button2注册2)
        Me.Panel1.Controls.Add(Me.Button2注册1)
        Me.Panel1.Controls.Add(Me.WebBrowser2企业用户)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.LinkLabel3)
        Me.Panel1.Controls.Add(Me.LinkLabel2)
        Me.Panel1.Controls.Add(Me.LinkLabel1)
        Me.Panel1.Controls.Add(Me.WebBrowser1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(645, 215)
        Me.Panel1.TabIndex = 0
        '
        'LinkLabel5联系我们
        '
        Me.LinkLabel5联系我们.AutoSize = True
        Me.LinkLabel5联系我们.Image = Global.norrivan.My.Resources.Resources.QQ
        Me.LinkLabel5联系我们.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LinkLabel5联系我们.Location = New System.Drawing.Point(14, 182)
        Me.LinkLabel5联系我们.Name = "LinkLabel5联系我们"
        Me.LinkLabel5联系我们.Size = New System.Drawing.Size(137, 12)
        Me.LinkLabel5联系我们.TabIndex = 34
        Me.LinkLabel5联系我们.TabStop = True
        Me.LinkLabel5联系我们.Text = "联系QQ:  12345678"
        '
        'Panel2本地
        '
        Me.Panel2本地.Controls.Add(Me.LinkLabel4)
        Me.Panel2本地.Location = New System.Drawing.Point(12, 115)
        Me.Panel2本地.Name = "Panel2本地"
        Me.Panel2本地.Size = New System.Drawing.Size(250, 53)
        Me.Panel2本地.TabIndex = 33
        Me.Panel2本地.Visible = False
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Location = New System.Drawing.Point(12, 9)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(113, 36)
        Me.LinkLabel4.TabIndex = 0
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "本软件免费下载其中" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "包含2个软件一个是单机版"
        '
        'Button2注册3
        '
        Me.Button2注册3.BackgroundImage = Global.norrivan.My.Resources.Resources.button
        Me.Button2注册3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2注册3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2注册3.ForeColor = System.Drawing.Color.White
        Me.Button2注册3.Location = New System.Drawing.Point(12, 86)
        Me.Button2注册3.Name = "Button2注册3"
        Me.Button2注册3.Size = New System.Drawing.Size(250, 23)
        Me.Button2注册3.TabIndex = 32
        Me.Button2注册3.Text = " 试用30天"
        Me.Button2注册3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2注册3.UseVisualStyleBackColor = True
        '
        'Button2注册2
        '
        Me.Button2注册2.BackgroundImage = Global.norrivan.My.Resources.Resources.button1
        Me.Button2注册2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2注册2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2注册2.ForeColor = System.Drawing.Color.White
        Me.Button2注册2.Location = New System.Drawing.Point(12, 48)
        Me.Button2注册2.Name = "Button2注册2"
        Me.Button2注册2.Size = New System.Drawing.Size(250, 23)
        Me.Button2注册2.TabIndex = 31
        Me.Button2注册2.Text = " 试用30天"
        Me.Button2注册2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2注册2.UseVisualStyleBackColor = True
        '
        'Button2注册1
        '
        Me.Button2注册1.BackgroundImage = Global.norrivan.My.Resources.Resources.button3
        Me.Button2注册1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2注册1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2注册1.ForeColor = System.Drawing.Color.White
        Me.Button2注册1.Location = New System.Drawing.Point(12, 10)
        Me.Button2注册1.Name = "Button2注册1"
        Me.Button2注册1.Size = New System.Drawing.Size(250, 23)
        Me.Button2注册1.TabIndex = 30
        Me.Button2注册1.Text = " 试用30天"
        Me.Button2注册1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2注册1.UseVisualStyleBackColor = True
        '
        'WebBrowser2企业用户
        '
        Me.WebBrowser2企业用户.Location = New System.Drawing.Point(0, 212)
        Me.WebBrowser2企业用户.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser2企业用户.Name = "WebBrowser2企业用户"
        Me.WebBrowser2企业用户.ScriptErrorsSuppressed = True
        Me.WebBrowser2企业用户.ScrollBarsEnabled = False
        Me.WebBrowser2企业用户.Size = New System.Drawing.Size(641, 93)
        Me.WebBrowser2企业用户.TabIndex = 29
        '
        'Button1
        '
        Me.Button1.BackgroundImage = Global.norrivan.My.Resources.Resources.button2
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(172, 180)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(92, 26)
        Me.Button1.TabIndex = 28
        Me.Button1.Text = "获取更多详情"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel3.LinkColor = System.Drawing.Color.Blue
        Me.LinkLabel3.Location = New System.Drawing.Point(12, 97)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel3.TabIndex = 27
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "LinkLabel3"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel2.LinkColor = System.Drawing.Color.Blue
        Me.LinkLabel2.Location = New System.Drawing.Point(12, 53)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel2.TabIndex = 26
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "LinkLabel2"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Blue
        Me.LinkLabel1.Location = New System.Drawing.Point(12, 10)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel1.TabIndex = 25
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "LinkLabel1"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(270, 4)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(371, 202)
        Me.WebBrowser1.TabIndex = 24
        '
        'LinkLabel1输入注册码
        '
        Me.LinkLabel1输入注册码.AutoSize = True
        Me.LinkLabel1输入注册码.Location = New System.Drawing.Point(71, 199)
        Me.LinkLabel1输入注册码.Name = "LinkLabel1输入注册码"
        Me.LinkLabel1输入注册码.Size = New System.Drawing.Size(65, 12)
        Me.LinkLabel1输入注册码.TabIndex = 35
        Me.LinkLabel1输入注册码.TabStop = True
        Me.LinkLabel1输入注册码.Text = "输入注册码"
        Me.LinkLabel1输入注册码.Visible = False
        '
        '程序注册
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.norrivan.My.Resources.Resources.back1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(645, 215)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "程序注册"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "程序注册"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2本地.ResumeLayout(False)
        Me.Panel2本地.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button2注册3 As System.Windows.Forms.Button
    Friend WithEvents Button2注册2 As System.Windows.Forms.Button
    Friend WithEvents Button2注册1 As System.Windows.Forms.Button
    Friend WithEvents WebBrowser2企业用户 As System.Windows.Forms.WebBrowser
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents Panel2本地 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel5联系我们 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1输入注册码 As System.Windows.Forms.LinkLabel
End Class
