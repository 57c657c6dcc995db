<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 供应商_批量导入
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
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Button1确定开始导入 = New System.Windows.Forms.Button()
        Me.Label25导入状态 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboBox1分类 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ComboBox1门市地址 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1传真 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ComboBox1工厂地址 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1电话 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBox1网址 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1手机 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBox1邮箱 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBox1姓名 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1QQ = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox1公司名称 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PictureBox1雷达效果 = New System.Windows.Forms.PictureBox()
        Me.DataGridView2批量导入 = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Button1重新导入上次文件 = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox1EXCEL文件地址 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CheckBox1第一行为标题 = New System.Windows.Forms.CheckBox()
        Me.ComboBox1表名 = New System.Windows.Forms.ComboBox()
        Me.Button1选择EXCEL文件 = New System.Windows.Forms.Button()
        Me.Button1重新读取 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1雷达效果, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2批量导入, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1045, 521)
        Me.Panel1.TabIndex = 1
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.ProgressBar1)
        Me.GroupBox3.Controls.Add(Me.Panel4)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 426)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1021, 83)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "导入控制"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(130, 1)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(887, 11)
        Me.ProgressBar1.TabIndex = 37
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Button1确定开始导入)
        Me.Panel4.Controls.Add(Me.Label25导入状态)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(3, 17)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1015, 63)
        Me.Panel4.TabIndex = 0
        '
        'Button1确定开始导入
        '
        Me.Button1确定开始导入.BackgroundImage = Global.norrivan.My.Resources.Resources.btn
        Me.Button1确定开始导入.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1确定开始导入.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1确定开始导入.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1确定开始导入.Image = Global.norrivan.My.Resources.Resources.导入
        Me.Button1确定开始导入.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1确定开始导入.Location = New System.Drawing.Point(413, 11)
        Me.Button1确定开始导入.Name = "Button1确定开始导入"
        Me.Button1确定开始导入.Size = New System.Drawing.Size(186, 47)
        Me.Button1确定开始导入.TabIndex = 2
        Me.Button1确定开始导入.Text = "确定开始导入"
        Me.Button1确定开始导入.UseVisualStyleBackColor = True
        '
        'Label25导入状态
        '
        Me.Label25导入状态.AutoSize = True
        Me.Label25导入状态.Location = New System.Drawing.Point(3, 11)
        Me.Label25导入状态.Name = "Label25导入状态"
        Me.Label25导入状态.Size = New System.Drawing.Size(59, 12)
        Me.Label25导入状态.TabIndex = 1
        Me.Label25导入状态.Text = "导入状态:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Panel3)
        Me.GroupBox2.Controls.Add(Me.Panel2)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 100)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1021, 303)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "请选择各行的第一行标题对应的字段"
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.ComboBox1分类)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.ComboBox1门市地址)
        Me.Panel3.Controls.Add(Me.ComboBox1传真)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.ComboBox1工厂地址)
        Me.Panel3.Controls.Add(Me.ComboBox1电话)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.ComboBox1网址)
        Me.Panel3.Controls.Add(Me.ComboBox1手机)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.ComboBox1邮箱)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.ComboBox1姓名)
        Me.Panel3.Controls.Add(Me.ComboBox1QQ)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.ComboBox1公司名称)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Location = New System.Drawing.Point(8, 173)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1007, 124)
        Me.Panel3.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("微软雅黑", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(121, 10)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(84, 19)
        Me.Label15.TabIndex = 27
        Me.Label15.Text = "客户联系人"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("微软雅黑", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(6, 10)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 19)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "客户联系方式"
        '
        'ComboBox1分类
        '
        Me.ComboBox1分类.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1分类.FormattingEnabled = True
        Me.ComboBox1分类.Location = New System.Drawing.Point(109, 92)
        Me.ComboBox1分类.Name = "ComboBox1分类"
        Me.ComboBox1分类.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1分类.TabIndex = 25
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(50, 95)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 12)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "物品分类:"
        '
        'ComboBox1门市地址
        '
        Me.ComboBox1门市地址.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1门市地址.FormattingEnabled = True
        Me.ComboBox1门市地址.Location = New System.Drawing.Point(876, 66)
        Me.ComboBox1门市地址.Name = "ComboBox1门市地址"
        Me.ComboBox1门市地址.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1门市地址.TabIndex = 1
        '
        'ComboBox1传真
        '
        Me.ComboBox1传真.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1传真.FormattingEnabled = True
        Me.ComboBox1传真.Location = New System.Drawing.Point(876, 40)
        Me.ComboBox1传真.Name = "ComboBox1传真"
        Me.ComboBox1传真.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1传真.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(805, 69)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 12)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "门市地址:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(829, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "传真:"
        '
        'ComboBox1工厂地址
        '
        Me.ComboBox1工厂地址.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1工厂地址.FormattingEnabled = True
        Me.ComboBox1工厂地址.Location = New System.Drawing.Point(671, 66)
        Me.ComboBox1工厂地址.Name = "ComboBox1工厂地址"
        Me.ComboBox1工厂地址.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1工厂地址.TabIndex = 1
        '
        'ComboBox1电话
        '
        Me.ComboBox1电话.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1电话.FormattingEnabled = True
        Me.ComboBox1电话.Location = New System.Drawing.Point(671, 40)
        Me.ComboBox1电话.Name = "ComboBox1电话"
        Me.ComboBox1电话.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1电话.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(600, 69)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 12)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "工厂地址:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(624, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "电话:"
        '
        'ComboBox1网址
        '
        Me.ComboBox1网址.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1网址.FormattingEnabled = True
        Me.ComboBox1网址.Location = New System.Drawing.Point(470, 66)
        Me.ComboBox1网址.Name = "ComboBox1网址"
        Me.ComboBox1网址.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1网址.TabIndex = 1
        '
        'ComboBox1手机
        '
        Me.ComboBox1手机.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1手机.FormattingEnabled = True
        Me.ComboBox1手机.Location = New System.Drawing.Point(470, 40)
        Me.ComboBox1手机.Name = "ComboBox1手机"
        Me.ComboBox1手机.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1手机.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(424, 69)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "网址:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(424, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "手机:"
        '
        'ComboBox1邮箱
        '
        Me.ComboBox1邮箱.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1邮箱.FormattingEnabled = True
        Me.ComboBox1邮箱.Location = New System.Drawing.Point(285, 66)
        Me.ComboBox1邮箱.Name = "ComboBox1邮箱"
        Me.ComboBox1邮箱.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1邮箱.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(239, 69)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "邮箱:"
        '
        'ComboBox1姓名
        '
        Me.ComboBox1姓名.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1姓名.FormattingEnabled = True
        Me.ComboBox1姓名.Location = New System.Drawing.Point(285, 40)
        Me.ComboBox1姓名.Name = "ComboBox1姓名"
        Me.ComboBox1姓名.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1姓名.TabIndex = 1
        '
        'ComboBox1QQ
        '
        Me.ComboBox1QQ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1QQ.FormattingEnabled = True
        Me.ComboBox1QQ.Location = New System.Drawing.Point(109, 66)
        Me.ComboBox1QQ.Name = "ComboBox1QQ"
        Me.ComboBox1QQ.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1QQ.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(239, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "姓名:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(74, 69)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "QQ:"
        '
        'ComboBox1公司名称
        '
        Me.ComboBox1公司名称.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1公司名称.FormattingEnabled = True
        Me.ComboBox1公司名称.Location = New System.Drawing.Point(109, 40)
        Me.ComboBox1公司名称.Name = "ComboBox1公司名称"
        Me.ComboBox1公司名称.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1公司名称.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(38, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "公司名称:"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.PictureBox1雷达效果)
        Me.Panel2.Controls.Add(Me.DataGridView2批量导入)
        Me.Panel2.Location = New System.Drawing.Point(8, 20)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1007, 135)
        Me.Panel2.TabIndex = 0
        '
        'PictureBox1雷达效果
        '
        Me.PictureBox1雷达效果.Image = Global.norrivan.My.Resources.Resources.waiting
        Me.PictureBox1雷达效果.Location = New System.Drawing.Point(472, 43)
        Me.PictureBox1雷达效果.Name = "PictureBox1雷达效果"
        Me.PictureBox1雷达效果.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1雷达效果.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1雷达效果.TabIndex = 1
        Me.PictureBox1雷达效果.TabStop = False
        Me.PictureBox1雷达效果.Visible = False
        '
        'DataGridView2批量导入
        '
        Me.DataGridView2批量导入.AllowUserToAddRows = False
        Me.DataGridView2批量导入.AllowUserToDeleteRows = False
        Me.DataGridView2批量导入.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.DataGridView2批量导入.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2批量导入.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2批量导入.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView2批量导入.Name = "DataGridView2批量导入"
        Me.DataGridView2批量导入.RowTemplate.Height = 23
        Me.DataGridView2批量导入.Size = New System.Drawing.Size(1007, 135)
        Me.DataGridView2批量导入.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Panel5)
        Me.GroupBox1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1021, 82)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "请选择Excel文件"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Button1重新导入上次文件)
        Me.Panel5.Controls.Add(Me.Label13)
        Me.Panel5.Controls.Add(Me.TextBox1EXCEL文件地址)
        Me.Panel5.Controls.Add(Me.Label14)
        Me.Panel5.Controls.Add(Me.CheckBox1第一行为标题)
        Me.Panel5.Controls.Add(Me.ComboBox1表名)
        Me.Panel5.Controls.Add(Me.Button1选择EXCEL文件)
        Me.Panel5.Controls.Add(Me.Button1重新读取)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 17)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1015, 62)
        Me.Panel5.TabIndex = 0
        '
        'Button1重新导入上次文件
        '
        Me.Button1重新导入上次文件.BackgroundImage = Global.norrivan.My.Resources.Resources.btn2
        Me.Button1重新导入上次文件.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1重新导入上次文件.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1重新导入上次文件.Location = New System.Drawing.Point(764, 5)
        Me.Button1重新导入上次文件.Name = "Button1重新导入上次文件"
        Me.Button1重新导入上次文件.Size = New System.Drawing.Size(139, 23)
        Me.Button1重新导入上次文件.TabIndex = 21
        Me.Button1重新导入上次文件.Text = "重新导入上次文件"
        Me.Button1重新导入上次文件.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 10)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(95, 12)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "EXCEL文件地址:"
        '
        'TextBox1EXCEL文件地址
        '
        Me.TextBox1EXCEL文件地址.Location = New System.Drawing.Point(103, 7)
        Me.TextBox1EXCEL文件地址.Name = "TextBox1EXCEL文件地址"
        Me.TextBox1EXCEL文件地址.Size = New System.Drawing.Size(522, 21)
        Me.TextBox1EXCEL文件地址.TabIndex = 15
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(27, 38)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(71, 12)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "选择的表名:"
        '
        'CheckBox1第一行为标题
        '
        Me.CheckBox1第一行为标题.AutoSize = True
        Me.CheckBox1第一行为标题.Location = New System.Drawing.Point(404, 38)
        Me.CheckBox1第一行为标题.Name = "CheckBox1第一行为标题"
        Me.CheckBox1第一行为标题.Size = New System.Drawing.Size(162, 16)
        Me.CheckBox1第一行为标题.TabIndex = 20
        Me.CheckBox1第一行为标题.Text = "每个表的第一行为标题"
        Me.CheckBox1第一行为标题.UseVisualStyleBackColor = True
        '
        'ComboBox1表名
        '
        Me.ComboBox1表名.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1表名.FormattingEnabled = True
        Me.ComboBox1表名.Location = New System.Drawing.Point(103, 35)
        Me.ComboBox1表名.Name = "ComboBox1表名"
        Me.ComboBox1表名.Size = New System.Drawing.Size(166, 20)
        Me.ComboBox1表名.TabIndex = 18
        '
        'Button1选择EXCEL文件
        '
        Me.Button1选择EXCEL文件.BackgroundImage = Global.norrivan.My.Resources.Resources.btn
        Me.Button1选择EXCEL文件.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1选择EXCEL文件.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1选择EXCEL文件.ForeColor = System.Drawing.Color.White
        Me.Button1选择EXCEL文件.Location = New System.Drawing.Point(631, 5)
        Me.Button1选择EXCEL文件.Name = "Button1选择EXCEL文件"
        Me.Button1选择EXCEL文件.Size = New System.Drawing.Size(127, 23)
        Me.Button1选择EXCEL文件.TabIndex = 16
        Me.Button1选择EXCEL文件.Text = "重新选择文件"
        Me.Button1选择EXCEL文件.UseVisualStyleBackColor = True
        '
        'Button1重新读取
        '
        Me.Button1重新读取.BackgroundImage = Global.norrivan.My.Resources.Resources.Frame_ExportButtonConnection
        Me.Button1重新读取.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1重新读取.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1重新读取.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1重新读取.Location = New System.Drawing.Point(275, 33)
        Me.Button1重新读取.Name = "Button1重新读取"
        Me.Button1重新读取.Size = New System.Drawing.Size(106, 23)
        Me.Button1重新读取.TabIndex = 19
        Me.Button1重新读取.Text = "刷新"
        Me.Button1重新读取.UseVisualStyleBackColor = True
        '
        '供应商_批量导入
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.norrivan.My.Resources.Resources.Mod_ConsoleArea
        Me.ClientSize = New System.Drawing.Size(1045, 521)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "供应商_批量导入"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "导入"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox1雷达效果, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2批量导入, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1第一行为标题 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1重新读取 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1表名 As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Button1选择EXCEL文件 As System.Windows.Forms.Button
    Friend WithEvents TextBox1EXCEL文件地址 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button1重新导入上次文件 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents DataGridView2批量导入 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Button1确定开始导入 As System.Windows.Forms.Button
    Friend WithEvents Label25导入状态 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1手机 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1姓名 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1公司名称 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1电话 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1传真 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1门市地址 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1工厂地址 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1网址 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1邮箱 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1QQ As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1分类 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents PictureBox1雷达效果 As System.Windows.Forms.PictureBox

End Class
