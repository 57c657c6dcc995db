Partial Class 添加操作员vb
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(添加操作员vb))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TextBox1姓名 = New System.Windows.Forms.TextBox()
        Me.Label6密码不修改请留空 = New System.Windows.Forms.Label()
        Me.Button1关闭窗口 = New System.Windows.Forms.Button()
        Me.Button1确定保存 = New System.Windows.Forms.Button()
        Me.TextBox1确定密码 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1利润分析 = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CheckBox2程序设置全选 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2程序设置1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2程序设置4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2程序设置2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2程序设置3 = New System.Windows.Forms.CheckBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CheckBox2汇总全选 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2汇总1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2汇总4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2汇总2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2汇总3 = New System.Windows.Forms.CheckBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CheckBox2出库全选 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2出库1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2出库4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2出库2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2出库3 = New System.Windows.Forms.CheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.CheckBox2入库选择 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2入库1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2入库4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2入库2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2入库3 = New System.Windows.Forms.CheckBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.CheckBox2商品中心全选 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2商品中心1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2商品中心4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2商品中心2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2商品中心3 = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.CheckBox1供应商全选 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2供应商1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2供应商4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2供应商2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2供应商3 = New System.Windows.Forms.CheckBox()
        Me.Panel2分类信息 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CheckBox1分类信息全选 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1分类信息1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1分类信息4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1分类信息2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1分类信息3 = New System.Windows.Forms.CheckBox()
        Me.Panel2员工 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CheckBox1员工全选 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1员工查看 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1员工删除 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1员工添加 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1员工修改 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1公司信息修改 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1公司信息查看 = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox1密码 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel2分类信息.SuspendLayout()
        Me.Panel2员工.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.TextBox1姓名)
        Me.Panel1.Controls.Add(Me.Label6密码不修改请留空)
        Me.Panel1.Controls.Add(Me.Button1关闭窗口)
        Me.Panel1.Controls.Add(Me.Button1确定保存)
        Me.Panel1.Controls.Add(Me.TextBox1确定密码)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.TextBox1密码)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(466, 419)
        Me.Panel1.TabIndex = 0
        '
        'TextBox1姓名
        '
        Me.TextBox1姓名.Location = New System.Drawing.Point(46, 11)
        Me.TextBox1姓名.Name = "TextBox1姓名"
        Me.TextBox1姓名.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1姓名.TabIndex = 1
        '
        'Label6密码不修改请留空
        '
        Me.Label6密码不修改请留空.AutoSize = True
        Me.Label6密码不修改请留空.Location = New System.Drawing.Point(188, 35)
        Me.Label6密码不修改请留空.Name = "Label6密码不修改请留空"
        Me.Label6密码不修改请留空.Size = New System.Drawing.Size(101, 12)
        Me.Label6密码不修改请留空.TabIndex = 9
        Me.Label6密码不修改请留空.Text = "密码不修改请留空"
        Me.Label6密码不修改请留空.Visible = False
        '
        'Button1关闭窗口
        '
        Me.Button1关闭窗口.BackgroundImage = CType(resources.GetObject("Button1关闭窗口.BackgroundImage"), System.Drawing.Image)
        Me.Button1关闭窗口.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1关闭窗口.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1关闭窗口.ForeColor = System.Drawing.Color.White
        Me.Button1关闭窗口.Image = Global.norrivan.My.Resources.资源.删除
        Me.Button1关闭窗口.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1关闭窗口.Location = New System.Drawing.Point(235, 373)
        Me.Button1关闭窗口.Name = "Button1关闭窗口"
        Me.Button1关闭窗口.Size = New System.Drawing.Size(110, 31)
        Me.Button1关闭窗口.TabIndex = 8
        Me.Button1关闭窗口.Text = "取消"
        Me.Button1关闭窗口.UseVisualStyleBackColor = True
        '
        'Button1确定保存
        '
        Me.Button1确定保存.BackgroundImage = CType(resources.GetObject("Button1确定保存.BackgroundImage"), System.Drawing.Image)
        Me.Button1确定保存.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1确定保存.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1确定保存.ForeColor = System.Drawing.Color.White
        Me.Button1确定保存.Image = Global.norrivan.My.Resources.资源.保存
        Me.Button1确定保存.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1确定保存.Location = New System.Drawing.Point(119, 373)
        Me.Button1确定保存.Name = "Button1确定保存"
        Me.Button1确定保存.Size = New System.Drawing.Size(110, 31)
        Me.Button1确定保存.TabIndex = 7
        Me.Button1确定保存.Text = "确认"
        Me.Button1确定保存.UseVisualStyleBackColor = True
        '
        'TextBox1确定密码
        '
        Me.TextBox1确定密码.Location = New System.Drawing.Point(353, 11)
        Me.TextBox1确定密码.Name = "TextBox1确定密码"
        Me.TextBox1确定密码.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox1确定密码.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1确定密码.TabIndex = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox1利润分析)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Panel7)
        Me.GroupBox1.Controls.Add(Me.Panel6)
        Me.GroupBox1.Controls.Add(Me.Panel5)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.Panel2分类信息)
        Me.GroupBox1.Controls.Add(Me.Panel2员工)
        Me.GroupBox1.Controls.Add(Me.CheckBox1公司信息修改)
        Me.GroupBox1.Controls.Add(Me.CheckBox1公司信息查看)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 55)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(440, 312)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " 用户权限 "
        '
        'CheckBox1利润分析
        '
        Me.CheckBox1利润分析.AutoSize = True
        Me.CheckBox1利润分析.Location = New System.Drawing.Point(245, 20)
        Me.CheckBox1利润分析.Name = "CheckBox1利润分析"
        Me.CheckBox1利润分析.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1利润分析.TabIndex = 12
        Me.CheckBox1利润分析.Text = "查看"
        Me.CheckBox1利润分析.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(186, 21)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(59, 12)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "利润分析"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label12)
        Me.Panel7.Controls.Add(Me.CheckBox2程序设置全选)
        Me.Panel7.Controls.Add(Me.CheckBox2程序设置1)
        Me.Panel7.Controls.Add(Me.CheckBox2程序设置4)
        Me.Panel7.Controls.Add(Me.CheckBox2程序设置2)
        Me.Panel7.Controls.Add(Me.CheckBox2程序设置3)
        Me.Panel7.Location = New System.Drawing.Point(6, 278)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(339, 28)
        Me.Panel7.TabIndex = 10
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(3, 5)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 12)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "程序设置"
        '
        'CheckBox2程序设置全选
        '
        Me.CheckBox2程序设置全选.AutoSize = True
        Me.CheckBox2程序设置全选.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox2程序设置全选.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBox2程序设置全选.Location = New System.Drawing.Point(171, 3)
        Me.CheckBox2程序设置全选.Name = "CheckBox2程序设置全选"
        Me.CheckBox2程序设置全选.Size = New System.Drawing.Size(50, 16)
        Me.CheckBox2程序设置全选.TabIndex = 8
        Me.CheckBox2程序设置全选.Text = "全选"
        Me.CheckBox2程序设置全选.UseVisualStyleBackColor = True
        '
        'CheckBox2程序设置1
        '
        Me.CheckBox2程序设置1.AutoSize = True
        Me.CheckBox2程序设置1.Location = New System.Drawing.Point(68, 3)
        Me.CheckBox2程序设置1.Name = "CheckBox2程序设置1"
        Me.CheckBox2程序设置1.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox2程序设置1.TabIndex = 4
        Me.CheckBox2程序设置1.Text = "查看"
        Me.CheckBox2程序设置1.UseVisualStyleBackColor = True
        '
        'CheckBox2程序设置4
        '
        Me.CheckBox2程序设置4.AutoSize = True
        Me.CheckBox2程序设置4.Enabled = False
        Me.CheckBox2程序设置4.Location = New System.Drawing.Point(279, 2)
        Me.CheckBox2程序设置4.Name = "CheckBox2程序设置4"
        Me.CheckBox2程序设置4.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox2程序设置4.TabIndex = 7
        Me.CheckBox2程序设置4.Text = "审核"
        Me.CheckBox2程序设置4.UseVisualStyleBackColor = True
        Me.CheckBox2程序设置4.Visible = False
        '
        'CheckBox2程序设置2
        '
        Me.CheckBox2程序设置2.AutoSize = True
        Me.CheckBox2程序设置2.Enabled = False
        Me.CheckBox2程序设置2.Location = New System.Drawing.Point(240, 4)
        Me.CheckBox2程序设置2.Name = "CheckBox2程序设置2"
        Me.CheckBox2程序设置2.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox2程序设置2.TabIndex = 5
        Me.CheckBox2程序设置2.Text = "修改"
        Me.CheckBox2程序设置2.UseVisualStyleBackColor = True
        Me.CheckBox2程序设置2.Visible = False
        '
        'CheckBox2程序设置3
        '
        Me.CheckBox2程序设置3.AutoSize = True
        Me.CheckBox2程序设置3.Location = New System.Drawing.Point(122, 3)
        Me.CheckBox2程序设置3.Name = "CheckBox2程序设置3"
        Me.CheckBox2程序设置3.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox2程序设置3.TabIndex = 6
        Me.CheckBox2程序设置3.Text = "删除"
        Me.CheckBox2程序设置3.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label11)
        Me.Panel6.Controls.Add(Me.CheckBox2汇总全选)
        Me.Panel6.Controls.Add(Me.CheckBox2汇总1)
        Me.Panel6.Controls.Add(Me.CheckBox2汇总4)
        Me.Panel6.Controls.Add(Me.CheckBox2汇总2)
        Me.Panel6.Controls.Add(Me.CheckBox2汇总3)
        Me.Panel6.Location = New System.Drawing.Point(6, 246)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(339, 28)
        Me.Panel6.TabIndex = 10
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(3, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 12)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "单据汇总"
        '
        'CheckBox2汇总全选
        '
        Me.CheckBox2汇总全选.AutoSize = True
        Me.CheckBox2汇总全选.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox2汇总全选.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBox2汇总全选.Location = New System.Drawing.Point(225, 3)
        Me.CheckBox2汇总全选.Name = "CheckBox2汇总全选"
        Me.CheckBox2汇总全选.Size = New System.Drawing.Size(50, 16)
        Me.CheckBox2汇总全选.TabIndex = 8
        Me.CheckBox2汇总全选.Text = "全选"
        Me.CheckBox2汇总全选.UseVisualStyleBackColor = True
        '
        'CheckBox2汇总1
        '
        Me.CheckBox2汇总1.AutoSize = True
        Me.CheckBox2汇总1.Location = New System.Drawing.Point(68, 3)
        Me.CheckBox2汇总1.Name = "CheckBox2汇总1"
        Me.CheckBox2汇总1.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox2汇总1.TabIndex = 4
        Me.CheckBox2汇总1.Text = "查看"
        Me.CheckBox2汇总1.UseVisualStyleBackColor = True
        '
        'CheckBox2汇总4
        '
        Me.CheckBox2汇总4.AutoSize = True
        Me.CheckBox2汇总4.Location = New System.Drawing.Point(171, 3)
        Me.CheckBox2汇总4.Name = "CheckBox2汇总4"
        Me.CheckBox2汇总4.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox2汇总4.TabIndex = 7
        Me.CheckBox2汇总4.Text = "审核"
        Me.CheckBox2汇总4.UseVisualStyleBackColor = True
        '
        'CheckBox2汇总2
        '
        Me.CheckBox2汇总2.AutoSize = True
        Me.CheckBox2汇总2.Enabled = False
        Me.CheckBox2汇总2.Location = New System.Drawing.Point(319, 4)
        Me.CheckBox2汇总2.Name = "CheckBox2汇总2"
        Me.CheckBox2汇总2.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox2汇总2.TabIndex = 5
        Me.CheckBox2汇总2.Text = "修改"
        Me.CheckBox2汇总2.UseVisualStyleBackColor = True
        Me.CheckBox2汇总2.Visible = False
        '
        'CheckBox2汇总3
        '
        Me.CheckBox2汇总3.AutoSize = True
        Me.CheckBox2汇总3.Location = New System.Drawing.Point(122, 3)
        Me.CheckBox2汇总3.Name = "CheckBox2汇总3"
        Me.CheckBox2汇总3.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox2汇总3.TabIndex = 6
        Me.CheckBox2汇总3.Text = "删除"
        Me.CheckBox2汇总3.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Controls.Add(Me.CheckBox2出库全选)
        Me.Panel5.Controls.Add(Me.CheckBox2出库1)
        Me.Panel5.Controls.Add(Me.CheckBox2出库4)
        Me.Panel5.Controls.Add(Me.CheckBox2出库2)
        Me.Panel5.Controls.Add(Me.CheckBox2出库3)
        Me.Panel5.Location = New System.Drawing.Point(6, 212)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(339, 28)
        Me.Panel5.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 12)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "销售出库"
        '
        'CheckBox2出库全选
        '
        Me.CheckBox2出库全选.AutoSize = True
        Me.CheckBox2出库全选.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox2出库全选.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBox2出库全选.Location = New System.Drawing.Point(279, 4)
        Me.CheckBox2出库全选.Name = "CheckBox2出库全选"
        Me.CheckBox2出库全选.Size = New System.Drawing.Size(50, 16)
        Me.CheckBox2出库全选.TabIndex = 8
        Me.CheckBox2出库全选.Text = "全选"
        Me.CheckBox2出库全选.UseVisualStyleBackColor = True
        '
        'CheckBox2出库1
        '
        Me.CheckBox2出库1.AutoSize = True
        Me.CheckBox2出库1.Location = New System.Drawing.Point(68, 4)
        Me.CheckBox2出库1.Name = "CheckBox2出库1"
        Me.CheckBox2出库1.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox2出库1.TabIndex = 4
        Me.CheckBox2出库1.Text = "查看"
        Me.CheckBox2出库1.UseVisualStyleBackColor = True
        '
        'CheckBox2出库4
        '
        Me.CheckBox2出库4.AutoSize = True
        Me.CheckBox2出库4.Location = New System.Drawing.Point(225, 4)
        Me.CheckBox2出库4.Name = "CheckBox2出库4"
        Me.CheckBox2出库4.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox2出库4.TabIndex = 7
        Me.CheckBox2出库4.Text = "审核"
        Me.CheckBox2出库4.UseVisualStyleBackColor = True
        '
        'CheckBox2出库2
        '
        Me.CheckBox2出库2.AutoSize = True
        Me.CheckBox2出库2.Location = New System.Drawing.Point(122, 4)
        Me.CheckBox2出库2.Name = "CheckBox2出库2"
        Me.CheckBox2出库2.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox2出库2.TabIndex = 5
        Me.CheckBox2出库2.Text = "修改"
        Me.CheckBox2出库2.UseVisualStyleBackColor = True
        '
        'CheckBox2出库3
        '
        Me.CheckBox2出库3.AutoSize = True
        Me.CheckBox2出库3.Location = New System.Drawing.Point(171, 4)
        Me.CheckBox2出库3.Name = "CheckBox2出库3"
        Me.CheckBox2出库3.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox2出库3.TabIndex = 6
        Me.CheckBox2出库3.Text = "删除"
        Me.CheckBox2出库3.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.CheckBox2入库选择)
        Me.Panel4.Controls.Add(Me.CheckBox2入库1)
        Me.Panel4.Controls.Add(Me.CheckBox2入库4)
        Me.Panel4.Controls.Add(Me.CheckBox2入库2)
        Me.Panel4.Controls.Add(Me.CheckBox2入库3)
        Me.Panel4.Location = New System.Drawing.Point(6, 178)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(339, 28)
        Me.Panel4.TabIndex = 10
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 5)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 12)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "商品入库"
        '
        'CheckBox2入库选择
        '
        Me.CheckBox2入库选择.AutoSize = True
        Me.CheckBox2入库选择.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox2入库选择.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBox2入库选择.Location = New System.Drawing.Point(279, 4)
        Me.CheckBox2入库选择.Name = "CheckBox2入库选择"
        Me.CheckBox2入库选择.Size = New System.Drawing.Size(50, 16)
        Me.CheckBox2入库选择.TabIndex = 8
        Me.CheckBox2入库选择.Text = "全选"
        Me.CheckBox2入库选择.UseVisualStyleBackColor = True
        '
        'CheckBox2入库1
        '
        Me.CheckBox2入库1.AutoSize = True
        Me.CheckBox2入库1.Location = New System.Drawing.Point(68, 4)
        Me.CheckBox2入库1.Name = "CheckBox2入库1"
        Me.CheckBox2入库1.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox2入库1.TabIndex = 4
        Me.CheckBox2入库1.Text = "查看"
        Me.CheckBox2入库1.UseVisualStyleBackColor = True
        '
        'CheckBox2入库4
        '
        Me.CheckBox2入库4.AutoSize = True
        Me.CheckBox2入库4.Location = New System.Drawing.Point(225, 4)
        Me.CheckBox2入库4.Name = "CheckBox2入库4"
        Me.CheckBox2入库4.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox2入库4.TabIndex = 7
        Me.CheckBox2入库4.Text = "审核"
        Me.CheckBox2入库4.UseVisualStyleBackColor = True
        '
        'CheckBox2入库2
        '
        Me.CheckBox2入库2.AutoSize = True
        Me.CheckBox2入库2.Location = New System.Drawing.Point(122, 4)
        Me.CheckBox2入库2.Name = "CheckBox2入库2"
        Me.CheckBox2入库2.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox2入库2.TabIndex = 5
        Me.CheckBox2入库2.Text = "修改"
        Me.CheckBox2入库2.UseVisualStyleBackColor = True
        '
        'CheckBox2入库3
        '
        Me.CheckBox2入库3.AutoSize = True
        Me.CheckBox2入库3.Location = New System.Drawing.Point(171, 4)
        Me.CheckBox2入库3.Name = "CheckBox2入库3"
        Me.CheckBox2入库3.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox2入库3.TabIndex = 6
        Me.CheckBox2入库3.Text = "删除"
        Me.CheckBox2入库3.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.CheckBox2商品中心全选)
        Me.Panel3.Controls.Add(Me.CheckBox2商品中心1)
        Me.Panel3.Controls.Add(Me.CheckBox2商品中心4)
        Me.Panel3.Controls.Add(Me.CheckBox2商品中心2)
        Me.Panel3.Controls.Add(Me.CheckBox2商品中心3)
        Me.Panel3.Location = New System.Drawing.Point(6, 144)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(339, 28)
        Me.Panel3.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 12)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "商品中心"
        '
        'CheckBox2商品中心全选
        '
        Me.CheckBox2商品中心全选.AutoSize = True
        Me.CheckBox2商品中心全选.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox2商品中心全选.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBox2商品中心全选.Location = New System.Drawing.Point(279, 4)
        Me.CheckBox2商品中心全选.Name = "CheckBox2商品中心全选"
        Me.CheckBox2商品中心全选.Size = New System.Drawing.Size(50, 16)
        Me.CheckBox2商品中心全选.TabIndex = 8
        Me.CheckBox2商品中心全选.Text = "全选"
        Me.CheckBox2商品中心全选.UseVisualStyleBackColor = True
        '
        'CheckBox2商品中心1
        '
        Me.CheckBox2商品中心1.AutoSize = True
        Me.CheckBox2商品中心1.Location = New System.Drawing.Point(68, 4)
        Me.CheckBox2商品中心1.Name = "CheckBox2商品中心1"
        Me.CheckBox2商品中心1.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox2商品中心1.TabIndex = 4
        Me.CheckBox2商品中心1.Text = "查看"
        Me.CheckBox2商品中心1.UseVisualStyleBackColor = True
        '
        'CheckBox2商品中心4
        '
        Me.CheckBox2商品中心4.AutoSize = True
        Me.CheckBox2商品中心4.Location = New System.Drawing.Point(225, 4)
        Me.CheckBox2商品中心4.Name = "CheckBox2商品中心4"
        Me.CheckBox2商品中心4.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox2商品中心4.TabIndex = 7
        Me.CheckBox2商品中心4.Text = "审核"
        Me.CheckBox2商品中心4.UseVisualStyleBackColor = True
        '
        'CheckBox2商品中心2
        '
        Me.CheckBox2商品中心2.AutoSize = True
        Me.CheckBox2商品中心2.Location = New System.Drawing.Point(122, 4)
        Me.CheckBox2商品中心2.Name = "CheckBox2商品中心2"
        Me.CheckBox2商品中心2.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox2商品中心2.TabIndex = 5
        Me.CheckBox2商品中心2.Text = "修改"
        Me.CheckBox2商品中心2.UseVisualStyleBackColor = True
        '
        'CheckBox2商品中心3
        '
        Me.CheckBox2商品中心3.AutoSize = True
        Me.CheckBox2商品中心3.Location = New System.Drawing.Point(171, 4)
        Me.CheckBox2商品中心3.Name = "CheckBox2商品中心3"
        Me.CheckBox2商品中心3.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox2商品中心3.TabIndex = 6
        Me.CheckBox2商品中心3.Text = "删除"
        Me.CheckBox2商品中心3.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.CheckBox1供应商全选)
        Me.Panel2.Controls.Add(Me.CheckBox2供应商1)
        Me.Panel2.Controls.Add(Me.CheckBox2供应商4)
        Me.Panel2.Controls.Add(Me.CheckBox2供应商2)
        Me.Panel2.Controls.Add(Me.CheckBox2供应商3)
        Me.Panel2.Location = New System.Drawing.Point(6, 110)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(339, 28)
        Me.Panel2.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 5)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 12)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "供应商"
        '
        'CheckBox1供应商全选
        '
        Me.CheckBox1供应商全选.AutoSize = True
        Me.CheckBox1供应商全选.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox1供应商全选.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBox1供应商全选.Location = New System.Drawing.Point(279, 4)
        Me.CheckBox1供应商全选.Name = "CheckBox1供应商全选"
        Me.CheckBox1供应商全选.Size = New System.Drawing.Size(50, 16)
        Me.CheckBox1供应商全选.TabIndex = 8
        Me.CheckBox1供应商全选.Text = "全选"
        Me.CheckBox1供应商全选.UseVisualStyleBackColor = True
        '
        'CheckBox2供应商1
        '
        Me.CheckBox2供应商1.AutoSize = True
        Me.CheckBox2供应商1.Location = New System.Drawing.Point(68, 4)
        Me.CheckBox2供应商1.Name = "CheckBox2供应商1"
        Me.CheckBox2供应商1.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox2供应商1.TabIndex = 4
        Me.CheckBox2供应商1.Text = "查看"
        Me.CheckBox2供应商1.UseVisualStyleBackColor = True
        '
        'CheckBox2供应商4
        '
        Me.CheckBox2供应商4.AutoSize = True
        Me.CheckBox2供应商4.Location = New System.Drawing.Point(225, 4)
        Me.CheckBox2供应商4.Name = "CheckBox2供应商4"
        Me.CheckBox2供应商4.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox2供应商4.TabIndex = 7
        Me.CheckBox2供应商4.Text = "审核"
        Me.CheckBox2供应商4.UseVisualStyleBackColor = True
        '
        'CheckBox2供应商2
        '
        Me.CheckBox2供应商2.AutoSize = True
        Me.CheckBox2供应商2.Location = New System.Drawing.Point(122, 4)
        Me.CheckBox2供应商2.Name = "CheckBox2供应商2"
        Me.CheckBox2供应商2.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox2供应商2.TabIndex = 5
        Me.CheckBox2供应商2.Text = "修改"
        Me.CheckBox2供应商2.UseVisualStyleBackColor = True
        '
        'CheckBox2供应商3
        '
        Me.CheckBox2供应商3.AutoSize = True
        Me.CheckBox2供应商3.Location = New System.Drawing.Point(171, 4)
        Me.CheckBox2供应商3.Name = "CheckBox2供应商3"
        Me.CheckBox2供应商3.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox2供应商3.TabIndex = 6
        Me.CheckBox2供应商3.Text = "删除"
        Me.CheckBox2供应商3.UseVisualStyleBackColor = True
        '
        'Panel2分类信息
        '
        Me.Panel2分类信息.Controls.Add(Me.Label6)
        Me.Panel2分类信息.Controls.Add(Me.CheckBox1分类信息全选)
        Me.Panel2分类信息.Controls.Add(Me.CheckBox1分类信息1)
        Me.Panel2分类信息.Controls.Add(Me.CheckBox1分类信息4)
        Me.Panel2分类信息.Controls.Add(Me.CheckBox1分类信息2)
        Me.Panel2分类信息.Controls.Add(Me.CheckBox1分类信息3)
        Me.Panel2分类信息.Location = New System.Drawing.Point(6, 76)
        Me.Panel2分类信息.Name = "Panel2分类信息"
        Me.Panel2分类信息.Size = New System.Drawing.Size(339, 28)
        Me.Panel2分类信息.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 12)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "分类信息"
        '
        'CheckBox1分类信息全选
        '
        Me.CheckBox1分类信息全选.AutoSize = True
        Me.CheckBox1分类信息全选.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox1分类信息全选.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBox1分类信息全选.Location = New System.Drawing.Point(279, 4)
        Me.CheckBox1分类信息全选.Name = "CheckBox1分类信息全选"
        Me.CheckBox1分类信息全选.Size = New System.Drawing.Size(50, 16)
        Me.CheckBox1分类信息全选.TabIndex = 8
        Me.CheckBox1分类信息全选.Text = "全选"
        Me.CheckBox1分类信息全选.UseVisualStyleBackColor = True
        '
        'CheckBox1分类信息1
        '
        Me.CheckBox1分类信息1.AutoSize = True
        Me.CheckBox1分类信息1.Location = New System.Drawing.Point(68, 4)
        Me.CheckBox1分类信息1.Name = "CheckBox1分类信息1"
        Me.CheckBox1分类信息1.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1分类信息1.TabIndex = 4
        Me.CheckBox1分类信息1.Text = "查看"
        Me.CheckBox1分类信息1.UseVisualStyleBackColor = True
        '
        'CheckBox1分类信息4
        '
        Me.CheckBox1分类信息4.AutoSize = True
        Me.CheckBox1分类信息4.Location = New System.Drawing.Point(225, 4)
        Me.CheckBox1分类信息4.Name = "CheckBox1分类信息4"
        Me.CheckBox1分类信息4.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1分类信息4.TabIndex = 7
        Me.CheckBox1分类信息4.Text = "审核"
        Me.CheckBox1分类信息4.UseVisualStyleBackColor = True
        '
        'CheckBox1分类信息2
        '
        Me.CheckBox1分类信息2.AutoSize = True
        Me.CheckBox1分类信息2.Location = New System.Drawing.Point(122, 4)
        Me.CheckBox1分类信息2.Name = "CheckBox1分类信息2"
        Me.CheckBox1分类信息2.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1分类信息2.TabIndex = 5
        Me.CheckBox1分类信息2.Text = "修改"
        Me.CheckBox1分类信息2.UseVisualStyleBackColor = True
        '
        'CheckBox1分类信息3
        '
        Me.CheckBox1分类信息3.AutoSize = True
        Me.CheckBox1分类信息3.Location = New System.Drawing.Point(171, 4)
        Me.CheckBox1分类信息3.Name = "CheckBox1分类信息3"
        Me.CheckBox1分类信息3.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1分类信息3.TabIndex = 6
        Me.CheckBox1分类信息3.Text = "删除"
        Me.CheckBox1分类信息3.UseVisualStyleBackColor = True
        '
        'Panel2员工
        '
        Me.Panel2员工.Controls.Add(Me.Label5)
        Me.Panel2员工.Controls.Add(Me.CheckBox1员工全选)
        Me.Panel2员工.Controls.Add(Me.CheckBox1员工查看)
        Me.Panel2员工.Controls.Add(Me.CheckBox1员工删除)
        Me.Panel2员工.Controls.Add(Me.CheckBox1员工添加)
        Me.Panel2员工.Controls.Add(Me.CheckBox1员工修改)
        Me.Panel2员工.Location = New System.Drawing.Point(6, 42)
        Me.Panel2员工.Name = "Panel2员工"
        Me.Panel2员工.Size = New System.Drawing.Size(339, 28)
        Me.Panel2员工.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 12)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "员工资料"
        '
        'CheckBox1员工全选
        '
        Me.CheckBox1员工全选.AutoSize = True
        Me.CheckBox1员工全选.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox1员工全选.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBox1员工全选.Location = New System.Drawing.Point(279, 4)
        Me.CheckBox1员工全选.Name = "CheckBox1员工全选"
        Me.CheckBox1员工全选.Size = New System.Drawing.Size(50, 16)
        Me.CheckBox1员工全选.TabIndex = 8
        Me.CheckBox1员工全选.Text = "全选"
        Me.CheckBox1员工全选.UseVisualStyleBackColor = True
        '
        'CheckBox1员工查看
        '
        Me.CheckBox1员工查看.AutoSize = True
        Me.CheckBox1员工查看.Location = New System.Drawing.Point(68, 4)
        Me.CheckBox1员工查看.Name = "CheckBox1员工查看"
        Me.CheckBox1员工查看.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1员工查看.TabIndex = 4
        Me.CheckBox1员工查看.Text = "查看"
        Me.CheckBox1员工查看.UseVisualStyleBackColor = True
        '
        'CheckBox1员工删除
        '
        Me.CheckBox1员工删除.AutoSize = True
        Me.CheckBox1员工删除.Location = New System.Drawing.Point(225, 4)
        Me.CheckBox1员工删除.Name = "CheckBox1员工删除"
        Me.CheckBox1员工删除.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1员工删除.TabIndex = 7
        Me.CheckBox1员工删除.Text = "审核"
        Me.CheckBox1员工删除.UseVisualStyleBackColor = True
        '
        'CheckBox1员工添加
        '
        Me.CheckBox1员工添加.AutoSize = True
        Me.CheckBox1员工添加.Location = New System.Drawing.Point(122, 4)
        Me.CheckBox1员工添加.Name = "CheckBox1员工添加"
        Me.CheckBox1员工添加.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1员工添加.TabIndex = 5
        Me.CheckBox1员工添加.Text = "修改"
        Me.CheckBox1员工添加.UseVisualStyleBackColor = True
        '
        'CheckBox1员工修改
        '
        Me.CheckBox1员工修改.AutoSize = True
        Me.CheckBox1员工修改.Location = New System.Drawing.Point(171, 4)
        Me.CheckBox1员工修改.Name = "CheckBox1员工修改"
        Me.CheckBox1员工修改.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1员工修改.TabIndex = 6
        Me.CheckBox1员工修改.Text = "删除"
        Me.CheckBox1员工修改.UseVisualStyleBackColor = True
        '
        'CheckBox1公司信息修改
        '
        Me.CheckBox1公司信息修改.AutoSize = True
        Me.CheckBox1公司信息修改.Location = New System.Drawing.Point(125, 20)
        Me.CheckBox1公司信息修改.Name = "CheckBox1公司信息修改"
        Me.CheckBox1公司信息修改.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1公司信息修改.TabIndex = 2
        Me.CheckBox1公司信息修改.Text = "删除"
        Me.CheckBox1公司信息修改.UseVisualStyleBackColor = True
        '
        'CheckBox1公司信息查看
        '
        Me.CheckBox1公司信息查看.AutoSize = True
        Me.CheckBox1公司信息查看.Location = New System.Drawing.Point(71, 20)
        Me.CheckBox1公司信息查看.Name = "CheckBox1公司信息查看"
        Me.CheckBox1公司信息查看.Size = New System.Drawing.Size(48, 16)
        Me.CheckBox1公司信息查看.TabIndex = 1
        Me.CheckBox1公司信息查看.Text = "查看"
        Me.CheckBox1公司信息查看.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.norrivan.My.Resources.资源.权限系统3
        Me.PictureBox1.Location = New System.Drawing.Point(351, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(83, 344)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "公司信息"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(293, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "确定密码："
        '
        'TextBox1密码
        '
        Me.TextBox1密码.Location = New System.Drawing.Point(187, 11)
        Me.TextBox1密码.Name = "TextBox1密码"
        Me.TextBox1密码.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBox1密码.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1密码.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(152, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "密码："
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "姓名："
        '
        '添加操作员vb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.norrivan.My.Resources.资源.内容底
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(466, 419)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "添加操作员vb"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "添加操作员"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel2分类信息.ResumeLayout(False)
        Me.Panel2分类信息.PerformLayout()
        Me.Panel2员工.ResumeLayout(False)
        Me.Panel2员工.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
