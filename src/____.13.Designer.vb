<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 程序设置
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
        Me.Panel1框 = New System.Windows.Forms.Panel()
        Me.CheckBox1开启快速添加商品 = New System.Windows.Forms.CheckBox()
        Me.CheckBox打印商品标签 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1按仓管员加载数据 = New System.Windows.Forms.CheckBox()
        Me.TextBox1数量格式 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CheckBox允许库存小数 = New System.Windows.Forms.CheckBox()
        Me.CheckBox负数出库 = New System.Windows.Forms.CheckBox()
        Me.CheckBox打印快递单功能 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1程序升级提示 = New System.Windows.Forms.CheckBox()
        Me.TextBox1金额格式 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CheckBox1关闭蝴蝶小鸟 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1使用帐号登录认证程序 = New System.Windows.Forms.CheckBox()
        Me.Button1初始化数据库 = New System.Windows.Forms.Button()
        Me.CheckBox1显示产品图片 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1扫描枪出入库 = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel1SQL信息 = New System.Windows.Forms.Panel()
        Me.CheckBox1保存图片到本地 = New System.Windows.Forms.CheckBox()
        Me.Button1更新主机IP = New System.Windows.Forms.Button()
        Me.Button1连接主机 = New System.Windows.Forms.Button()
        Me.LinkLabel1SQL数据库文件下载 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1SQLServer2000绿色精简版 = New System.Windows.Forms.LinkLabel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox1sql数据库 = New System.Windows.Forms.ComboBox()
        Me.Button1sql连接 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox1sql密码 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox1sql用户名 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox1sql端口 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox1sqlip = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label1显示sa密码 = New System.Windows.Forms.Label()
        Me.RadioButton1SQL数据库 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1Access数据库 = New System.Windows.Forms.RadioButton()
        Me.CheckBox1隐藏没权限菜单 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1打开系统显示登录窗口 = New System.Windows.Forms.CheckBox()
        Me.Button1确定保存 = New System.Windows.Forms.Button()
        Me.Button1关闭窗口 = New System.Windows.Forms.Button()
        Me.CheckBox1程序退出时提示 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1最小化到托盘 = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CheckBox1商品过期提示 = New System.Windows.Forms.CheckBox()
        Me.Panel1框.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1SQL信息.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1框
        '
        Me.Panel1框.BackColor = System.Drawing.Color.Transparent
        Me.Panel1框.Controls.Add(Me.CheckBox1商品过期提示)
        Me.Panel1框.Controls.Add(Me.CheckBox1开启快速添加商品)
        Me.Panel1框.Controls.Add(Me.CheckBox打印商品标签)
        Me.Panel1框.Controls.Add(Me.CheckBox1按仓管员加载数据)
        Me.Panel1框.Controls.Add(Me.TextBox1数量格式)
        Me.Panel1框.Controls.Add(Me.Label10)
        Me.Panel1框.Controls.Add(Me.CheckBox允许库存小数)
        Me.Panel1框.Controls.Add(Me.CheckBox负数出库)
        Me.Panel1框.Controls.Add(Me.CheckBox打印快递单功能)
        Me.Panel1框.Controls.Add(Me.CheckBox1程序升级提示)
        Me.Panel1框.Controls.Add(Me.TextBox1金额格式)
        Me.Panel1框.Controls.Add(Me.Label9)
        Me.Panel1框.Controls.Add(Me.CheckBox1关闭蝴蝶小鸟)
        Me.Panel1框.Controls.Add(Me.CheckBox1使用帐号登录认证程序)
        Me.Panel1框.Controls.Add(Me.Button1初始化数据库)
        Me.Panel1框.Controls.Add(Me.CheckBox1显示产品图片)
        Me.Panel1框.Controls.Add(Me.CheckBox1扫描枪出入库)
        Me.Panel1框.Controls.Add(Me.GroupBox2)
        Me.Panel1框.Controls.Add(Me.CheckBox1隐藏没权限菜单)
        Me.Panel1框.Controls.Add(Me.CheckBox1打开系统显示登录窗口)
        Me.Panel1框.Controls.Add(Me.Button1确定保存)
        Me.Panel1框.Controls.Add(Me.Button1关闭窗口)
        Me.Panel1框.Controls.Add(Me.CheckBox1程序退出时提示)
        Me.Panel1框.Controls.Add(Me.CheckBox1最小化到托盘)
        Me.Panel1框.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1框.Location = New System.Drawing.Point(0, 0)
        Me.Panel1框.Name = "Panel1框"
        Me.Panel1框.Size = New System.Drawing.Size(378, 476)
        Me.Panel1框.TabIndex = 0
        '
        'CheckBox1开启快速添加商品
        '
        Me.CheckBox1开启快速添加商品.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox1开启快速添加商品.AutoSize = True
        Me.CheckBox1开启快速添加商品.Location = New System.Drawing.Point(138, 100)
        Me.CheckBox1开启快速添加商品.Name = "CheckBox1开启快速添加商品"
        Me.CheckBox1开启快速添加商品.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox1开启快速添加商品.TabIndex = 49
        Me.CheckBox1开启快速添加商品.Text = "开启快速添加商品"
        Me.CheckBox1开启快速添加商品.UseVisualStyleBackColor = True
        '
        'CheckBox打印商品标签
        '
        Me.CheckBox打印商品标签.AutoSize = True
        Me.CheckBox打印商品标签.Location = New System.Drawing.Point(12, 100)
        Me.CheckBox打印商品标签.Name = "CheckBox打印商品标签"
        Me.CheckBox打印商品标签.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox打印商品标签.TabIndex = 29
        Me.CheckBox打印商品标签.Text = "打印商品标签"
        Me.CheckBox打印商品标签.UseVisualStyleBackColor = True
        '
        'CheckBox1按仓管员加载数据
        '
        Me.CheckBox1按仓管员加载数据.AutoSize = True
        Me.CheckBox1按仓管员加载数据.Location = New System.Drawing.Point(258, 78)
        Me.CheckBox1按仓管员加载数据.Name = "CheckBox1按仓管员加载数据"
        Me.CheckBox1按仓管员加载数据.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox1按仓管员加载数据.TabIndex = 28
        Me.CheckBox1按仓管员加载数据.Text = "按仓管员加载数据"
        Me.ToolTip1.SetToolTip(Me.CheckBox1按仓管员加载数据, "按仓管员加载数据")
        Me.CheckBox1按仓管员加载数据.UseVisualStyleBackColor = True
        '
        'TextBox1数量格式
        '
        Me.TextBox1数量格式.Location = New System.Drawing.Point(181, 123)
        Me.TextBox1数量格式.Name = "TextBox1数量格式"
        Me.TextBox1数量格式.Size = New System.Drawing.Size(53, 21)
        Me.TextBox1数量格式.TabIndex = 27
        Me.TextBox1数量格式.Text = "0.00"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(125, 127)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 12)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "数量格式："
        '
        'CheckBox允许库存小数
        '
        Me.CheckBox允许库存小数.AutoSize = True
        Me.CheckBox允许库存小数.Location = New System.Drawing.Point(345, 56)
        Me.CheckBox允许库存小数.Name = "CheckBox允许库存小数"
        Me.CheckBox允许库存小数.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox允许库存小数.TabIndex = 25
        Me.CheckBox允许库存小数.Text = "允许库存小数"
        Me.CheckBox允许库存小数.UseVisualStyleBackColor = True
        Me.CheckBox允许库存小数.Visible = False
        '
        'CheckBox负数出库
        '
        Me.CheckBox负数出库.AutoSize = True
        Me.CheckBox负数出库.Location = New System.Drawing.Point(138, 78)
        Me.CheckBox负数出库.Name = "CheckBox负数出库"
        Me.CheckBox负数出库.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox负数出库.TabIndex = 24
        Me.CheckBox负数出库.Text = "开启负数出库"
        Me.CheckBox负数出库.UseVisualStyleBackColor = True
        '
        'CheckBox打印快递单功能
        '
        Me.CheckBox打印快递单功能.AutoSize = True
        Me.CheckBox打印快递单功能.Location = New System.Drawing.Point(12, 78)
        Me.CheckBox打印快递单功能.Name = "CheckBox打印快递单功能"
        Me.CheckBox打印快递单功能.Size = New System.Drawing.Size(108, 16)
        Me.CheckBox打印快递单功能.TabIndex = 23
        Me.CheckBox打印快递单功能.Text = "打印快递单功能"
        Me.CheckBox打印快递单功能.UseVisualStyleBackColor = True
        '
        'CheckBox1程序升级提示
        '
        Me.CheckBox1程序升级提示.AutoSize = True
        Me.CheckBox1程序升级提示.Location = New System.Drawing.Point(258, 56)
        Me.CheckBox1程序升级提示.Name = "CheckBox1程序升级提示"
        Me.CheckBox1程序升级提示.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox1程序升级提示.TabIndex = 22
        Me.CheckBox1程序升级提示.Text = "程序升级提示"
        Me.CheckBox1程序升级提示.UseVisualStyleBackColor = True
        '
        'TextBox1金额格式
        '
        Me.TextBox1金额格式.Location = New System.Drawing.Point(63, 123)
        Me.TextBox1金额格式.Name = "TextBox1金额格式"
        Me.TextBox1金额格式.Size = New System.Drawing.Size(57, 21)
        Me.TextBox1金额格式.TabIndex = 21
        Me.TextBox1金额格式.Text = "0.00"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(7, 127)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 12)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "金额格式："
        '
        'CheckBox1关闭蝴蝶小鸟
        '
        Me.CheckBox1关闭蝴蝶小鸟.AutoSize = True
        Me.CheckBox1关闭蝴蝶小鸟.Location = New System.Drawing.Point(138, 56)
        Me.CheckBox1关闭蝴蝶小鸟.Name = "CheckBox1关闭蝴蝶小鸟"
        Me.CheckBox1关闭蝴蝶小鸟.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox1关闭蝴蝶小鸟.TabIndex = 2
        Me.CheckBox1关闭蝴蝶小鸟.Text = "关闭蝴蝶小鸟"
        Me.CheckBox1关闭蝴蝶小鸟.UseVisualStyleBackColor = True
        '
        'CheckBox1使用帐号登录认证程序
        '
        Me.CheckBox1使用帐号登录认证程序.AutoSize = True
        Me.CheckBox1使用帐号登录认证程序.Location = New System.Drawing.Point(12, 56)
        Me.CheckBox1使用帐号登录认证程序.Name = "CheckBox1使用帐号登录认证程序"
        Me.CheckBox1使用帐号登录认证程序.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox1使用帐号登录认证程序.TabIndex = 19
        Me.CheckBox1使用帐号登录认证程序.Text = "使用帐号登录认证"
        Me.CheckBox1使用帐号登录认证程序.UseVisualStyleBackColor = True
        '
        'Button1初始化数据库
        '
        Me.Button1初始化数据库.BackgroundImage = Global.norrivan.My.Resources.Resources.操作按钮绿
        Me.Button1初始化数据库.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1初始化数据库.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1初始化数据库.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1初始化数据库.Location = New System.Drawing.Point(252, 120)
        Me.Button1初始化数据库.Name = "Button1初始化数据库"
        Me.Button1初始化数据库.Size = New System.Drawing.Size(108, 23)
        Me.Button1初始化数据库.TabIndex = 8
        Me.Button1初始化数据库.Text = "初始化数据库"
        Me.Button1初始化数据库.UseVisualStyleBackColor = True
        '
        'CheckBox1显示产品图片
        '
        Me.CheckBox1显示产品图片.AutoSize = True
        Me.CheckBox1显示产品图片.Location = New System.Drawing.Point(258, 34)
        Me.CheckBox1显示产品图片.Name = "CheckBox1显示产品图片"
        Me.CheckBox1显示产品图片.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox1显示产品图片.TabIndex = 7
        Me.CheckBox1显示产品图片.Text = "显示产品图片"
        Me.CheckBox1显示产品图片.UseVisualStyleBackColor = True
        '
        'CheckBox1扫描枪出入库
        '
        Me.CheckBox1扫描枪出入库.AutoSize = True
        Me.CheckBox1扫描枪出入库.Location = New System.Drawing.Point(138, 34)
        Me.CheckBox1扫描枪出入库.Name = "CheckBox1扫描枪出入库"
        Me.CheckBox1扫描枪出入库.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox1扫描枪出入库.TabIndex = 6
        Me.CheckBox1扫描枪出入库.Text = "停用扫描枪出入库"
        Me.CheckBox1扫描枪出入库.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.Panel1SQL信息)
        Me.GroupBox2.Controls.Add(Me.RadioButton1SQL数据库)
        Me.GroupBox2.Controls.Add(Me.RadioButton1Access数据库)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(12, 149)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(357, 284)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "SQL配置"
        '
        'Panel1SQL信息
        '
        Me.Panel1SQL信息.Controls.Add(Me.CheckBox1保存图片到本地)
        Me.Panel1SQL信息.Controls.Add(Me.Button1更新主机IP)
        Me.Panel1SQL信息.Controls.Add(Me.Button1连接主机)
        Me.Panel1SQL信息.Controls.Add(Me.LinkLabel1SQL数据库文件下载)
        Me.Panel1SQL信息.Controls.Add(Me.LinkLabel1SQLServer2000绿色精简版)
        Me.Panel1SQL信息.Controls.Add(Me.Label8)
        Me.Panel1SQL信息.Controls.Add(Me.Label7)
        Me.Panel1SQL信息.Controls.Add(Me.Label6)
        Me.Panel1SQL信息.Controls.Add(Me.ComboBox1sql数据库)
        Me.Panel1SQL信息.Controls.Add(Me.Button1sql连接)
        Me.Panel1SQL信息.Controls.Add(Me.Label5)
        Me.Panel1SQL信息.Controls.Add(Me.TextBox1sql密码)
        Me.Panel1SQL信息.Controls.Add(Me.Label4)
        Me.Panel1SQL信息.Controls.Add(Me.TextBox1sql用户名)
        Me.Panel1SQL信息.Controls.Add(Me.Label3)
        Me.Panel1SQL信息.Controls.Add(Me.TextBox1sql端口)
        Me.Panel1SQL信息.Controls.Add(Me.Label2)
        Me.Panel1SQL信息.Controls.Add(Me.TextBox1sqlip)
        Me.Panel1SQL信息.Controls.Add(Me.Label1)
        Me.Panel1SQL信息.Controls.Add(Me.Label1显示sa密码)
        Me.Panel1SQL信息.Location = New System.Drawing.Point(9, 43)
        Me.Panel1SQL信息.Name = "Panel1SQL信息"
        Me.Panel1SQL信息.Size = New System.Drawing.Size(339, 235)
        Me.Panel1SQL信息.TabIndex = 1
        '
        'CheckBox1保存图片到本地
        '
        Me.CheckBox1保存图片到本地.AutoSize = True
        Me.CheckBox1保存图片到本地.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox1保存图片到本地.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBox1保存图片到本地.Location = New System.Drawing.Point(17, 84)
        Me.CheckBox1保存图片到本地.Name = "CheckBox1保存图片到本地"
        Me.CheckBox1保存图片到本地.Size = New System.Drawing.Size(226, 16)
        Me.CheckBox1保存图片到本地.TabIndex = 20
        Me.CheckBox1保存图片到本地.Text = "需要远程连接开启时勾上（推荐勾上）"
        Me.CheckBox1保存图片到本地.UseVisualStyleBackColor = True
        '
        'Button1更新主机IP
        '
        Me.Button1更新主机IP.BackgroundImage = Global.norrivan.My.Resources.Resources.操作按钮橙
        Me.Button1更新主机IP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1更新主机IP.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1更新主机IP.ForeColor = System.Drawing.Color.White
        Me.Button1更新主机IP.Location = New System.Drawing.Point(17, 193)
        Me.Button1更新主机IP.Name = "Button1更新主机IP"
        Me.Button1更新主机IP.Size = New System.Drawing.Size(158, 36)
        Me.Button1更新主机IP.TabIndex = 18
        Me.Button1更新主机IP.Text = "更新IP"
        Me.Button1更新主机IP.UseVisualStyleBackColor = True
        '
        'Button1连接主机
        '
        Me.Button1连接主机.BackgroundImage = Global.norrivan.My.Resources.Resources.操作按钮兰
        Me.Button1连接主机.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1连接主机.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1连接主机.ForeColor = System.Drawing.Color.Bisque
        Me.Button1连接主机.Location = New System.Drawing.Point(181, 193)
        Me.Button1连接主机.Name = "Button1连接主机"
        Me.Button1连接主机.Size = New System.Drawing.Size(146, 36)
        Me.Button1连接主机.TabIndex = 17
        Me.Button1连接主机.Text = "连接主机"
        Me.Button1连接主机.UseVisualStyleBackColor = True
        '
        'LinkLabel1SQL数据库文件下载
        '
        Me.LinkLabel1SQL数据库文件下载.AutoSize = True
        Me.LinkLabel1SQL数据库文件下载.Location = New System.Drawing.Point(17, 178)
        Me.LinkLabel1SQL数据库文件下载.Name = "LinkLabel1SQL数据库文件下载"
        Me.LinkLabel1SQL数据库文件下载.Size = New System.Drawing.Size(191, 12)
        Me.LinkLabel1SQL数据库文件下载.TabIndex = 16
        Me.LinkLabel1SQL数据库文件下载.TabStop = True
        Me.LinkLabel1SQL数据库文件下载.Text = "这是个XX数据库，点击我下载！！！"
        Me.LinkLabel1SQL数据库文件下载.Visible = False
        '
        'LinkLabel1SQLServer2000绿色精简版
        '
        Me.LinkLabel1SQLServer2000绿色精简版.AutoSize = True
        Me.LinkLabel1SQLServer2000绿色精简版.Location = New System.Drawing.Point(15, 159)
        Me.LinkLabel1SQLServer2000绿色精简版.Name = "LinkLabel1SQLServer2000绿色精简版"
        Me.LinkLabel1SQLServer2000绿色精简版.Size = New System.Drawing.Size(245, 12)
        Me.LinkLabel1SQLServer2000绿色精简版.TabIndex = 15
        Me.LinkLabel1SQLServer2000绿色精简版.TabStop = True
        Me.LinkLabel1SQLServer2000绿色精简版.Text = "SQLServer2000 EV10.0.1300.0 数据库"
        Me.LinkLabel1SQLServer2000绿色精简版.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(15, 142)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(197, 12)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "只建议SQLServer时用LinkLabel1"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 126)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(305, 12)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "需要的数据就开启，不想连接打勾的话数据库IP会丢失"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(221, 12)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "SQL数据库名：（首次保存后不打勾也可）"
        '
        'ComboBox1sql数据库
        '
        Me.ComboBox1sql数据库.FormattingEnabled = True
        Me.ComboBox1sql数据库.Location = New System.Drawing.Point(214, 56)
        Me.ComboBox1sql数据库.Name = "ComboBox1sql数据库"
        Me.ComboBox1sql数据库.Size = New System.Drawing.Size(101, 20)
        Me.ComboBox1sql数据库.TabIndex = 11
        '
        'Button1sql连接
        '
        Me.Button1sql连接.BackgroundImage = Global.norrivan.My.Resources.Resources.操作按钮橙
        Me.Button1sql连接.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1sql连接.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1sql连接.ForeColor = System.Drawing.Color.Azure
        Me.Button1sql连接.Location = New System.Drawing.Point(51, 56)
        Me.Button1sql连接.Name = "Button1sql连接"
        Me.Button1sql连接.Size = New System.Drawing.Size(100, 23)
        Me.Button1sql连接.TabIndex = 10
        Me.Button1sql连接.Text = "连接"
        Me.Button1sql连接.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(166, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "数据库："
        '
        'TextBox1sql密码
        '
        Me.TextBox1sql密码.Location = New System.Drawing.Point(214, 29)
        Me.TextBox1sql密码.Name = "TextBox1sql密码"
        Me.TextBox1sql密码.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox1sql密码.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1sql密码.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(180, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "密码："
        '
        'TextBox1sql用户名
        '
        Me.TextBox1sql用户名.Location = New System.Drawing.Point(51, 29)
        Me.TextBox1sql用户名.Name = "TextBox1sql用户名"
        Me.TextBox1sql用户名.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1sql用户名.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "用户名："
        '
        'TextBox1sql端口
        '
        Me.TextBox1sql端口.Location = New System.Drawing.Point(214, 6)
        Me.TextBox1sql端口.Name = "TextBox1sql端口"
        Me.TextBox1sql端口.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1sql端口.TabIndex = 3
        Me.TextBox1sql端口.Text = "1433"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(180, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "端口："
        '
        'TextBox1sqlip
        '
        Me.TextBox1sqlip.Location = New System.Drawing.Point(51, 6)
        Me.TextBox1sqlip.Name = "TextBox1sqlip"
        Me.TextBox1sqlip.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1sqlip.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(27, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "IP："
        '
        'Label1显示sa密码
        '
        Me.Label1显示sa密码.AutoSize = True
        Me.Label1显示sa密码.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1显示sa密码.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1显示sa密码.Location = New System.Drawing.Point(312, 34)
        Me.Label1显示sa密码.Name = "Label1显示sa密码"
        Me.Label1显示sa密码.Size = New System.Drawing.Size(29, 12)
        Me.Label1显示sa密码.TabIndex = 19
        Me.Label1显示sa密码.Text = "显示"
        '
        'RadioButton1SQL数据库
        '
        Me.RadioButton1SQL数据库.AutoSize = True
        Me.RadioButton1SQL数据库.Location = New System.Drawing.Point(170, 19)
        Me.RadioButton1SQL数据库.Name = "RadioButton1SQL数据库"
        Me.RadioButton1SQL数据库.Size = New System.Drawing.Size(119, 16)
        Me.RadioButton1SQL数据库.TabIndex = 0
        Me.RadioButton1SQL数据库.Text = "连接SQL数据库"
        Me.RadioButton1SQL数据库.UseVisualStyleBackColor = True
        '
        'RadioButton1Access数据库
        '
        Me.RadioButton1Access数据库.AutoSize = True
        Me.RadioButton1Access数据库.Checked = True
        Me.RadioButton1Access数据库.Location = New System.Drawing.Point(9, 19)
        Me.RadioButton1Access数据库.Name = "RadioButton1Access数据库"
        Me.RadioButton1Access数据库.Size = New System.Drawing.Size(155, 16)
        Me.RadioButton1Access数据库.TabIndex = 0
        Me.RadioButton1Access数据库.TabStop = True
        Me.RadioButton1Access数据库.Text = "连接Access数据库"
        Me.RadioButton1Access数据库.UseVisualStyleBackColor = True
        '
        'CheckBox1隐藏没权限菜单
        '
        Me.CheckBox1隐藏没权限菜单.AutoSize = True
        Me.CheckBox1隐藏没权限菜单.Location = New System.Drawing.Point(12, 34)
        Me.CheckBox1隐藏没权限菜单.Name = "CheckBox1隐藏没权限菜单"
        Me.CheckBox1隐藏没权限菜单.Size = New System.Drawing.Size(108, 16)
        Me.CheckBox1隐藏没权限菜单.TabIndex = 4
        Me.CheckBox1隐藏没权限菜单.Text = "隐藏没权限菜单"
        Me.CheckBox1隐藏没权限菜单.UseVisualStyleBackColor = True
        '
        'CheckBox1打开系统显示登录窗口
        '
        Me.CheckBox1打开系统显示登录窗口.AutoSize = True
        Me.CheckBox1打开系统显示登录窗口.Location = New System.Drawing.Point(258, 12)
        Me.CheckBox1打开系统显示登录窗口.Name = "CheckBox1打开系统显示登录窗口"
        Me.CheckBox1打开系统显示登录窗口.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox1打开系统显示登录窗口.TabIndex = 3
        Me.CheckBox1打开系统显示登录窗口.Text = "打开系统前登录"
        Me.CheckBox1打开系统显示登录窗口.UseVisualStyleBackColor = True
        '
        'Button1确定保存
        '
        Me.Button1确定保存.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button1确定保存.BackgroundImage = Global.norrivan.My.Resources.Resources.按钮背景
        Me.Button1确定保存.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1确定保存.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1确定保存.ForeColor = System.Drawing.Color.White
        Me.Button1确定保存.Image = Global.norrivan.My.Resources.Resources.二季度打勾
        Me.Button1确定保存.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1确定保存.Location = New System.Drawing.Point(89, 439)
        Me.Button1确定保存.Name = "Button1确定保存"
        Me.Button1确定保存.Size = New System.Drawing.Size(99, 33)
        Me.Button1确定保存.TabIndex = 2
        Me.Button1确定保存.Text = "保存"
        Me.Button1确定保存.UseVisualStyleBackColor = True
        '
        'Button1关闭窗口
        '
        Me.Button1关闭窗口.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button1关闭窗口.BackgroundImage = Global.norrivan.My.Resources.Resources.按钮背景
        Me.Button1关闭窗口.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1关闭窗口.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1关闭窗口.ForeColor = System.Drawing.Color.White
        Me.Button1关闭窗口.Image = Global.norrivan.My.Resources.Resources.删除
        Me.Button1关闭窗口.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1关闭窗口.Location = New System.Drawing.Point(191, 439)
        Me.Button1关闭窗口.Name = "Button1关闭窗口"
        Me.Button1关闭窗口.Size = New System.Drawing.Size(99, 33)
        Me.Button1关闭窗口.TabIndex = 2
        Me.Button1关闭窗口.Text = "关闭"
        Me.Button1关闭窗口.UseVisualStyleBackColor = True
        '
        'CheckBox1程序退出时提示
        '
        Me.CheckBox1程序退出时提示.AutoSize = True
        Me.CheckBox1程序退出时提示.Location = New System.Drawing.Point(138, 12)
        Me.CheckBox1程序退出时提示.Name = "CheckBox1程序退出时提示"
        Me.CheckBox1程序退出时提示.Size = New System.Drawing.Size(108, 16)
        Me.CheckBox1程序退出时提示.TabIndex = 1
        Me.CheckBox1程序退出时提示.Text = "程序退出时提示"
        Me.CheckBox1程序退出时提示.UseVisualStyleBackColor = True
        '
        'CheckBox1最小化到托盘
        '
        Me.CheckBox1最小化到托盘.AutoSize = True
        Me.CheckBox1最小化到托盘.Location = New System.Drawing.Point(12, 12)
        Me.CheckBox1最小化到托盘.Name = "CheckBox1最小化到托盘"
        Me.CheckBox1最小化到托盘.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox1最小化到托盘.TabIndex = 0
        Me.CheckBox1最小化到托盘.Text = "最小化时保留托盘"
        Me.CheckBox1最小化到托盘.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        '
        'CheckBox1商品过期提示
        '
        Me.CheckBox1商品过期提示.AutoSize = True
        Me.CheckBox1商品过期提示.Location = New System.Drawing.Point(258, 100)
        Me.CheckBox1商品过期提示.Name = "CheckBox1商品过期提示"
        Me.CheckBox1商品过期提示.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox1商品过期提示.TabIndex = 50
        Me.CheckBox1商品过期提示.Text = "商品过期提示"
        Me.CheckBox1商品过期提示.UseVisualStyleBackColor = True
        '
        '程序设置
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.norrivan.My.Resources.Resources.窗体背景
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(378, 476)
        Me.Controls.Add(Me.Panel1框)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "程序设置"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "程序设置"
        Me.Panel1框.ResumeLayout(False)
        Me.Panel1框.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel1SQL信息.ResumeLayout(False)
        Me.Panel1SQL信息.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1框 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox1最小化到托盘 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1程序退出时提示 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1关闭窗口 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CheckBox1打开系统显示登录窗口 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1隐藏没权限菜单 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1SQL信息 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1sql数据库 As System.Windows.Forms.ComboBox
    Friend WithEvents Button1sql连接 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox1sql密码 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox1sql用户名 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1sql端口 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1sqlip As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadioButton1SQL数据库 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1Access数据库 As System.Windows.Forms.RadioButton
    Friend WithEvents Button1确定保存 As System.Windows.Forms.Button
    Friend WithEvents LinkLabel1SQLServer2000绿色精简版 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1SQL数据库文件下载 As System.Windows.Forms.LinkLabel
    Friend WithEvents CheckBox1扫描枪出入库 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1显示产品图片 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1初始化数据库 As System.Windows.Forms.Button
    Friend WithEvents Button1连接主机 As System.Windows.Forms.Button
    Friend WithEvents Button1更新主机IP As System.Windows.Forms.Button
    Friend WithEvents CheckBox1使用帐号登录认证程序 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1关闭蝴蝶小鸟 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1显示sa密码 As System.Windows.Forms.Label
    Friend WithEvents TextBox1金额格式 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1程序升级提示 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1保存图片到本地 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox打印快递单功能 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox负数出库 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox允许库存小数 As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox1数量格式 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1按仓管员加载数据 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox打印商品标签 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1开启快速添加商品 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1商品过期提示 As System.Windows.Forms.CheckBox
End Class
