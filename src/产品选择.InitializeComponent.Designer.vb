Partial Class 产品选择

    'Windows 窗体设计器所必需的
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel1父 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1添加新产品 = New System.Windows.Forms.Button()
        Me.Button1产品中心 = New System.Windows.Forms.Button()
        Me.Label商品名称 = New System.Windows.Forms.Label()
        Me.TextBox1商品名称 = New System.Windows.Forms.TextBox()
        Me.TextBox1编码 = New System.Windows.Forms.TextBox()
        Me.Label商品编码 = New System.Windows.Forms.Label()
        Me.ComboBox1规格 = New System.Windows.Forms.ComboBox()
        Me.Label规格 = New System.Windows.Forms.Label()
        Me.ComboBox1单位 = New System.Windows.Forms.ComboBox()
        Me.Label单位 = New System.Windows.Forms.Label()
        Me.ComboBox1类别 = New System.Windows.Forms.ComboBox()
        Me.Label类别 = New System.Windows.Forms.Label()
        Me.Label助记码 = New System.Windows.Forms.Label()
        Me.TextBox1助记码 = New System.Windows.Forms.TextBox()
        Me.TextBox1条码 = New System.Windows.Forms.TextBox()
        Me.Label条码 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.NumericUpDown1报警数 = New System.Windows.Forms.NumericUpDown()
        Me.TextBox1备注 = New System.Windows.Forms.TextBox()
        Me.Label备注 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button1确定添加 = New System.Windows.Forms.Button()
        Me.Button1关闭窗口 = New System.Windows.Forms.Button()
        Me.Button1管理 = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label入库价 = New System.Windows.Forms.Label()
        Me.TextBox1单价 = New System.Windows.Forms.TextBox()
        Me.TextBox1编码前缀 = New System.Windows.Forms.TextBox()
        Me.CheckBox1检测同名 = New System.Windows.Forms.CheckBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.修改选中商品ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.删除选中商品ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox1搜索商品名称 = New System.Windows.Forms.TextBox()
        Me.ComboBox1搜索分类 = New System.Windows.Forms.ComboBox()
        Me.Button1确定搜索 = New System.Windows.Forms.Button()
        Me.DataGridView2分类 = New System.Windows.Forms.DataGridView()
        Me.Column1分类id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1分类名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBox1库存 = New System.Windows.Forms.TextBox()
        Me.Label库存 = New System.Windows.Forms.Label()
        Me.Button1EXCEL批量导入商品 = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Button1选择EXCEL文件 = New System.Windows.Forms.Button()
        Me.TextBox1EXCEL文件地址 = New System.Windows.Forms.TextBox()
        Me.Panel2EXCEL文件批量导入 = New System.Windows.Forms.Panel()
        Me.DataGridView2批量导入 = New System.Windows.Forms.DataGridView()
        Me.PictureBox1雷达效果 = New System.Windows.Forms.PictureBox()
        Me.ComboBox1表名 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button1确定开始批量导入 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label_批量_入库价 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label_批量_单位 = New System.Windows.Forms.Label()
        Me.Label_批量_规格 = New System.Windows.Forms.Label()
        Me.Label_批量_商品编码 = New System.Windows.Forms.Label()
        Me.Label_批量_商品名称 = New System.Windows.Forms.Label()
        Me.Label_批量_库存 = New System.Windows.Forms.Label()
        Me.Label_批量_备注 = New System.Windows.Forms.Label()
        Me.Label_批量_报警数 = New System.Windows.Forms.Label()
        Me.Label_批量_条码 = New System.Windows.Forms.Label()
        Me.Label_批量_助记码 = New System.Windows.Forms.Label()
        Me.ComboBox报警数 = New System.Windows.Forms.ComboBox()
        Me.ComboBox规格 = New System.Windows.Forms.ComboBox()
        Me.ComboBox备注 = New System.Windows.Forms.ComboBox()
        Me.ComboBox库存 = New System.Windows.Forms.ComboBox()
        Me.ComboBox单价 = New System.Windows.Forms.ComboBox()
        Me.ComboBox条码 = New System.Windows.Forms.ComboBox()
        Me.ComboBox类别 = New System.Windows.Forms.ComboBox()
        Me.ComboBox编码 = New System.Windows.Forms.ComboBox()
        Me.ComboBox助记码 = New System.Windows.Forms.ComboBox()
        Me.ComboBox单位 = New System.Windows.Forms.ComboBox()
        Me.ComboBox商品名称 = New System.Windows.Forms.ComboBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label25导入状态 = New System.Windows.Forms.Label()
        Me.Button1重新读取 = New System.Windows.Forms.Button()
        Me.PictureBox3删除 = New System.Windows.Forms.PictureBox()
        Me.ListBox1规格 = New System.Windows.Forms.ListBox()
        Me.ListBox1单位 = New System.Windows.Forms.ListBox()
        Me.删除全部商品ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button1确定选中商品 = New System.Windows.Forms.Button()
        Me.TextBox1出库价 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label_批量_出库价 = New System.Windows.Forms.Label()
        Me.ComboBox1出库价 = New System.Windows.Forms.ComboBox()
        Me.Label1成本总合计 = New System.Windows.Forms.Label()
        Me.Panel1价格统计 = New System.Windows.Forms.Panel()
        Me.Label1库存统计 = New System.Windows.Forms.Label()
        Me.Panel1分页 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TextBox1每页商品数 = New System.Windows.Forms.TextBox()
        Me.Button1头页 = New System.Windows.Forms.Button()
        Me.Button1尾页 = New System.Windows.Forms.Button()
        Me.Button1下一页 = New System.Windows.Forms.Button()
        Me.Button1上一页 = New System.Windows.Forms.Button()
        Me.Label1页数统计 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Button1跳转 = New System.Windows.Forms.Button()
        Me.TextBox1跳转 = New System.Windows.Forms.TextBox()
        Me.商品出入库历史记录ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextBox1批量导入报警数 = New System.Windows.Forms.TextBox()
        Me.ContextMenuStrip1批量等待导入数据 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.删除选中行ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.ListBox1批量导入规格 = New System.Windows.Forms.ListBox()
        Me.ListBox1批量导入单位 = New System.Windows.Forms.ListBox()
        Me.ListBox1批量导入分类 = New System.Windows.Forms.ListBox()
        Me.DataGridView1合计 = New System.Windows.Forms.DataGridView()
        Me.TextBox1产品图片地址 = New System.Windows.Forms.TextBox()
        Me.Label商品图片 = New System.Windows.Forms.Label()
        Me.Button1选择产品图片 = New System.Windows.Forms.Button()
        Me.PictureBox1产品图片地址 = New System.Windows.Forms.PictureBox()
        Me.CheckBox1显示产品图片 = New System.Windows.Forms.CheckBox()
        Me.Label_批量_商品图片 = New System.Windows.Forms.Label()
        Me.ComboBox1产品图片地址 = New System.Windows.Forms.ComboBox()
        Me.TextBox1产品图片后缀 = New System.Windows.Forms.TextBox()
        Me.TextBox1产品图片前缀 = New System.Windows.Forms.TextBox()
        Me.Button1Excel文件示例 = New System.Windows.Forms.Button()
        Me.Button1批量导入管理分类 = New System.Windows.Forms.Button()
        Me.CheckBox1包含子分类 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1判断重复条件 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1批量导入判断_商品名称 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1批量导入判断_助记码 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1批量导入判断_条码 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1批量导入判断_编码 = New System.Windows.Forms.CheckBox()
        Me.PictureBox1进度条 = New System.Windows.Forms.PictureBox()
        Me.ComboBox1搜索字段 = New System.Windows.Forms.ComboBox()
        Me.CheckBox1第一行为标题 = New System.Windows.Forms.CheckBox()
        Me.Button1将本地产品图片保存到SQL数据库中 = New System.Windows.Forms.Button()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.选中产品归零ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.所有产品归零ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.DataGridViewTextBoxColumn1合计 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1合计图片 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9库存 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9入库价 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1合计在_库存小计金额 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9出库价 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1合计出库小计金额 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CheckBox_图片上传到SQL数据库 = New System.Windows.Forms.CheckBox()
        Me.CheckBox隐藏0库存 = New System.Windows.Forms.CheckBox()
        Me.Button1EXCEL批量导入库存 = New System.Windows.Forms.Button()
        Me.TextBox搜索规格 = New System.Windows.Forms.TextBox()
        Me.TextBox搜索单位 = New System.Windows.Forms.TextBox()
        Me.TextBox搜索类别 = New System.Windows.Forms.TextBox()
        Me.导出产品ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.导出所有产品信息ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridView导出所有产品信息 = New System.Windows.Forms.DataGridView()
        Me.Column1_全部_名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1_全部_编码 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1_全部_助记码 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1_全部_分类 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1_全部_规格 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1_全部_库存 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1_全部_单位 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1_全部_单价 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1_全部_出库价 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1_全部_条码 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1_全部_报警数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1_全部_备注 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button搜索类别 = New System.Windows.Forms.Button()
        Me.Button搜索单位 = New System.Windows.Forms.Button()
        Me.Button搜索规格 = New System.Windows.Forms.Button()
        Me.导出所有产品信息包括图片ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgressBar进度77 = New System.Windows.Forms.ProgressBar()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button1添加规格 = New System.Windows.Forms.Button()
        Me.TextBox1_快速添加_规格名称 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1添加单位 = New System.Windows.Forms.Button()
        Me.TextBox1_快速添加_单位名称 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1添加类别 = New System.Windows.Forms.Button()
        Me.TextBox1_快速添加_类别名称 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBox1快速类别 = New System.Windows.Forms.ComboBox()
        Me.显示隐藏数据库字段ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.重命名数据字段ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button1商品组合 = New System.Windows.Forms.Button()
        Me.打印选中产品标签ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.打印全部产品标签ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TextBox1批量导入编码前缀 = New System.Windows.Forms.TextBox()
        Me.增加ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.GroupBox1等待添加产品ID = New System.Windows.Forms.GroupBox()
        Me.TextBox1等待添加产品ID = New System.Windows.Forms.TextBox()
        Me.Button1完成商品选择 = New System.Windows.Forms.Button()
        Me.Panel2判断条件 = New System.Windows.Forms.Panel()
        Me.CheckBox1批量导入判断_商品ID = New System.Windows.Forms.CheckBox()
        Me.Panel2批量修改库存商品ID = New System.Windows.Forms.Panel()
        Me.ComboBox1商品ID = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label自定义1 = New System.Windows.Forms.Label()
        Me.TextBox1自定义2 = New System.Windows.Forms.TextBox()
        Me.Label自定义2 = New System.Windows.Forms.Label()
        Me.TextBox1自定义1 = New System.Windows.Forms.TextBox()
        Me.TextBox1自定义6 = New System.Windows.Forms.TextBox()
        Me.Label自定义6 = New System.Windows.Forms.Label()
        Me.TextBox1自定义5 = New System.Windows.Forms.TextBox()
        Me.Label自定义5 = New System.Windows.Forms.Label()
        Me.TextBox1自定义4 = New System.Windows.Forms.TextBox()
        Me.Label自定义4 = New System.Windows.Forms.Label()
        Me.TextBox1自定义3 = New System.Windows.Forms.TextBox()
        Me.Label自定义3 = New System.Windows.Forms.Label()
        Me.Label_导入_自定义2 = New System.Windows.Forms.Label()
        Me.ComboBox1_导入_自定义1 = New System.Windows.Forms.ComboBox()
        Me.Label_导入_自定义1 = New System.Windows.Forms.Label()
        Me.ComboBox1_导入_自定义2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1_导入_自定义3 = New System.Windows.Forms.ComboBox()
        Me.Label_导入_自定义3 = New System.Windows.Forms.Label()
        Me.ComboBox1_导入_自定义6 = New System.Windows.Forms.ComboBox()
        Me.Label_导入_自定义6 = New System.Windows.Forms.Label()
        Me.ComboBox1_导入_自定义5 = New System.Windows.Forms.ComboBox()
        Me.Label_导入_自定义5 = New System.Windows.Forms.Label()
        Me.ComboBox1_导入_自定义4 = New System.Windows.Forms.ComboBox()
        Me.Label_导入_自定义4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DateTimePicker1过期时间 = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel1过期时间 = New System.Windows.Forms.Panel()
        Me.Column1商品ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1编号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1图片 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Column1名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1助记码 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1分类 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1过期时间 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1规格 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1单位 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1库存 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库价 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库价合计 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1出库价 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1出库小计金额 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1条码 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1报警数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1备注 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1自定义1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1自定义2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bdsInfo = New System.Windows.Forms.BindingSource(Me.components)
        Me.Column1自定义3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1自定义4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1自定义5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1自定义6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PictureBox关闭过期提示 = New System.Windows.Forms.PictureBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1报警数, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2分类, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2批量导入, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1雷达效果, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3删除, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1合计, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1产品图片地址, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1进度条, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView导出所有产品信息, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bdsInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox关闭过期提示, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1父.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox1等待添加产品ID.SuspendLayout()
        Me.Panel1分页.SuspendLayout()
        Me.Panel1价格统计.SuspendLayout()
        Me.Panel1过期时间.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2EXCEL文件批量导入.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox1判断重复条件.SuspendLayout()
        Me.Panel2判断条件.SuspendLayout()
        Me.Panel2批量修改库存商品ID.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip1批量等待导入数据.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1父
        '
        Me.Panel1父.Controls.Add(Me.TabControl1)
        Me.Panel1父.Controls.Add(Me.Panel1)
        Me.Panel1父.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1父.Location = New System.Drawing.Point(0, 0)
        Me.Panel1父.Name = "Panel1父"
        Me.Panel1父.Size = New System.Drawing.Size(1000, 640)
        Me.Panel1父.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 40)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(1000, 600)
        Me.TabControl1.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button1产品中心)
        Me.Panel1.Controls.Add(Me.Button1添加新产品)
        Me.Panel1.Controls.Add(Me.Button1EXCEL批量导入商品)
        Me.Panel1.Controls.Add(Me.Button1EXCEL批量导入库存)
        Me.Panel1.Controls.Add(Me.Button1商品组合)
        Me.Panel1.Controls.Add(Me.Button1将本地产品图片保存到SQL数据库中)
        Me.Panel1.Controls.Add(Me.PictureBox关闭过期提示)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1000, 40)
        Me.Panel1.TabIndex = 2
        '
        'Button1产品中心
        '
        Me.Button1产品中心.Location = New System.Drawing.Point(6, 6)
        Me.Button1产品中心.Name = "Button1产品中心"
        Me.Button1产品中心.Size = New System.Drawing.Size(100, 28)
        Me.Button1产品中心.Text = "产品中心"
        Me.Button1产品中心.UseVisualStyleBackColor = True
        Me.Button1产品中心.TabIndex = 3
        '
        'Button1添加新产品
        '
        Me.Button1添加新产品.Location = New System.Drawing.Point(112, 6)
        Me.Button1添加新产品.Name = "Button1添加新产品"
        Me.Button1添加新产品.Size = New System.Drawing.Size(100, 28)
        Me.Button1添加新产品.Text = "添加新产品"
        Me.Button1添加新产品.UseVisualStyleBackColor = True
        Me.Button1添加新产品.TabIndex = 4
        '
        'Button1EXCEL批量导入商品
        '
        Me.Button1EXCEL批量导入商品.Location = New System.Drawing.Point(218, 6)
        Me.Button1EXCEL批量导入商品.Name = "Button1EXCEL批量导入商品"
        Me.Button1EXCEL批量导入商品.Size = New System.Drawing.Size(130, 28)
        Me.Button1EXCEL批量导入商品.Text = "Excel批量导入商品"
        Me.Button1EXCEL批量导入商品.UseVisualStyleBackColor = True
        Me.Button1EXCEL批量导入商品.TabIndex = 5
        '
        'Button1EXCEL批量导入库存
        '
        Me.Button1EXCEL批量导入库存.Location = New System.Drawing.Point(354, 6)
        Me.Button1EXCEL批量导入库存.Name = "Button1EXCEL批量导入库存"
        Me.Button1EXCEL批量导入库存.Size = New System.Drawing.Size(130, 28)
        Me.Button1EXCEL批量导入库存.Text = "Excel批量导入库存"
        Me.Button1EXCEL批量导入库存.UseVisualStyleBackColor = True
        Me.Button1EXCEL批量导入库存.TabIndex = 6
        '
        'Button1商品组合
        '
        Me.Button1商品组合.Location = New System.Drawing.Point(490, 6)
        Me.Button1商品组合.Name = "Button1商品组合"
        Me.Button1商品组合.Size = New System.Drawing.Size(100, 28)
        Me.Button1商品组合.Text = "商品组合"
        Me.Button1商品组合.UseVisualStyleBackColor = True
        Me.Button1商品组合.TabIndex = 7
        '
        'Button1将本地产品图片保存到SQL数据库中
        '
        Me.Button1将本地产品图片保存到SQL数据库中.Location = New System.Drawing.Point(596, 6)
        Me.Button1将本地产品图片保存到SQL数据库中.Name = "Button1将本地产品图片保存到SQL数据库中"
        Me.Button1将本地产品图片保存到SQL数据库中.Size = New System.Drawing.Size(160, 28)
        Me.Button1将本地产品图片保存到SQL数据库中.Text = "本地图片保存到数据库"
        Me.Button1将本地产品图片保存到SQL数据库中.UseVisualStyleBackColor = True
        Me.Button1将本地产品图片保存到SQL数据库中.TabIndex = 8
        '
        'PictureBox关闭过期提示
        '
        Me.PictureBox关闭过期提示.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox关闭过期提示.Visible = False
        Me.PictureBox关闭过期提示.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox关闭过期提示.Location = New System.Drawing.Point(974, 10)
        Me.PictureBox关闭过期提示.Name = "PictureBox关闭过期提示"
        Me.PictureBox关闭过期提示.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox关闭过期提示.TabIndex = 9
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.TextBox1搜索商品名称)
        Me.TabPage1.Controls.Add(Me.ComboBox1搜索字段)
        Me.TabPage1.Controls.Add(Me.ComboBox1搜索分类)
        Me.TabPage1.Controls.Add(Me.CheckBox1包含子分类)
        Me.TabPage1.Controls.Add(Me.Button1确定搜索)
        Me.TabPage1.Controls.Add(Me.CheckBox1显示产品图片)
        Me.TabPage1.Controls.Add(Me.CheckBox隐藏0库存)
        Me.TabPage1.Controls.Add(Me.Button1确定选中商品)
        Me.TabPage1.Controls.Add(Me.DataGridView2分类)
        Me.TabPage1.Controls.Add(Me.DataGridView1)
        Me.TabPage1.Controls.Add(Me.GroupBox1等待添加产品ID)
        Me.TabPage1.Controls.Add(Me.DataGridView1合计)
        Me.TabPage1.Controls.Add(Me.Panel1分页)
        Me.TabPage1.Controls.Add(Me.Panel1价格统计)
        Me.TabPage1.Controls.Add(Me.ProgressBar进度77)
        Me.TabPage1.Controls.Add(Me.PictureBox1进度条)
        Me.TabPage1.Controls.Add(Me.PictureBox3删除)
        Me.TabPage1.Controls.Add(Me.DataGridView导出所有产品信息)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(992, 574)
        Me.TabPage1.Text = "商品列表"
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.TabPage1.TabIndex = 10
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label商品名称)
        Me.TabPage2.Controls.Add(Me.TextBox1商品名称)
        Me.TabPage2.Controls.Add(Me.Label商品编码)
        Me.TabPage2.Controls.Add(Me.TextBox1编码前缀)
        Me.TabPage2.Controls.Add(Me.TextBox1编码)
        Me.TabPage2.Controls.Add(Me.Label规格)
        Me.TabPage2.Controls.Add(Me.ComboBox1规格)
        Me.TabPage2.Controls.Add(Me.TextBox搜索规格)
        Me.TabPage2.Controls.Add(Me.Button搜索规格)
        Me.TabPage2.Controls.Add(Me.Label单位)
        Me.TabPage2.Controls.Add(Me.ComboBox1单位)
        Me.TabPage2.Controls.Add(Me.TextBox搜索单位)
        Me.TabPage2.Controls.Add(Me.Button搜索单位)
        Me.TabPage2.Controls.Add(Me.Label类别)
        Me.TabPage2.Controls.Add(Me.ComboBox1类别)
        Me.TabPage2.Controls.Add(Me.TextBox搜索类别)
        Me.TabPage2.Controls.Add(Me.Button搜索类别)
        Me.TabPage2.Controls.Add(Me.Label助记码)
        Me.TabPage2.Controls.Add(Me.TextBox1助记码)
        Me.TabPage2.Controls.Add(Me.Label条码)
        Me.TabPage2.Controls.Add(Me.TextBox1条码)
        Me.TabPage2.Controls.Add(Me.Label入库价)
        Me.TabPage2.Controls.Add(Me.TextBox1单价)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Controls.Add(Me.TextBox1出库价)
        Me.TabPage2.Controls.Add(Me.Label库存)
        Me.TabPage2.Controls.Add(Me.TextBox1库存)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.NumericUpDown1报警数)
        Me.TabPage2.Controls.Add(Me.Label备注)
        Me.TabPage2.Controls.Add(Me.TextBox1备注)
        Me.TabPage2.Controls.Add(Me.Label自定义1)
        Me.TabPage2.Controls.Add(Me.TextBox1自定义1)
        Me.TabPage2.Controls.Add(Me.Label自定义2)
        Me.TabPage2.Controls.Add(Me.TextBox1自定义2)
        Me.TabPage2.Controls.Add(Me.Label自定义3)
        Me.TabPage2.Controls.Add(Me.TextBox1自定义3)
        Me.TabPage2.Controls.Add(Me.Label自定义4)
        Me.TabPage2.Controls.Add(Me.TextBox1自定义4)
        Me.TabPage2.Controls.Add(Me.Label自定义5)
        Me.TabPage2.Controls.Add(Me.TextBox1自定义5)
        Me.TabPage2.Controls.Add(Me.Label自定义6)
        Me.TabPage2.Controls.Add(Me.TextBox1自定义6)
        Me.TabPage2.Controls.Add(Me.Panel1过期时间)
        Me.TabPage2.Controls.Add(Me.Label商品图片)
        Me.TabPage2.Controls.Add(Me.TextBox1产品图片地址)
        Me.TabPage2.Controls.Add(Me.Button1选择产品图片)
        Me.TabPage2.Controls.Add(Me.PictureBox1产品图片地址)
        Me.TabPage2.Controls.Add(Me.CheckBox1检测同名)
        Me.TabPage2.Controls.Add(Me.CheckBox_图片上传到SQL数据库)
        Me.TabPage2.Controls.Add(Me.Button1确定添加)
        Me.TabPage2.Controls.Add(Me.Button1关闭窗口)
        Me.TabPage2.Controls.Add(Me.Button1管理)
        Me.TabPage2.Controls.Add(Me.PictureBox1)
        Me.TabPage2.Controls.Add(Me.PictureBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(992, 574)
        Me.TabPage2.Text = "添加商品"
        Me.TabPage2.UseVisualStyleBackColor = True
        Me.TabPage2.TabIndex = 11
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.TextBox1EXCEL文件地址)
        Me.TabPage3.Controls.Add(Me.Button1选择EXCEL文件)
        Me.TabPage3.Controls.Add(Me.Button1重新读取)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.ComboBox1表名)
        Me.TabPage3.Controls.Add(Me.CheckBox1第一行为标题)
        Me.TabPage3.Controls.Add(Me.Button1Excel文件示例)
        Me.TabPage3.Controls.Add(Me.Panel2EXCEL文件批量导入)
        Me.TabPage3.Controls.Add(Me.PictureBox1雷达效果)
        Me.TabPage3.Controls.Add(Me.GroupBox1)
        Me.TabPage3.Controls.Add(Me.GroupBox1判断重复条件)
        Me.TabPage3.Controls.Add(Me.ListBox1批量导入分类)
        Me.TabPage3.Controls.Add(Me.ListBox1批量导入单位)
        Me.TabPage3.Controls.Add(Me.ListBox1批量导入规格)
        Me.TabPage3.Controls.Add(Me.ListBox1规格)
        Me.TabPage3.Controls.Add(Me.ListBox1单位)
        Me.TabPage3.Controls.Add(Me.Button1批量导入管理分类)
        Me.TabPage3.Controls.Add(Me.Button1确定开始批量导入)
        Me.TabPage3.Controls.Add(Me.ProgressBar1)
        Me.TabPage3.Controls.Add(Me.Label25导入状态)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(992, 574)
        Me.TabPage3.Text = "Excel批量导入"
        Me.TabPage3.UseVisualStyleBackColor = True
        Me.TabPage3.TabIndex = 12
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 12)
        Me.Label11.Text = "搜索:"
        '
        'TextBox1搜索商品名称
        '
        Me.TextBox1搜索商品名称.Location = New System.Drawing.Point(46, 6)
        Me.TextBox1搜索商品名称.Name = "TextBox1搜索商品名称"
        Me.TextBox1搜索商品名称.Size = New System.Drawing.Size(180, 21)
        Me.TextBox1搜索商品名称.TabIndex = 13
        '
        'ComboBox1搜索字段
        '
        Me.ComboBox1搜索字段.Items.AddRange(New Object() {"全部", "编码", "名称", "厂商", "备注", "规格"})
        Me.ComboBox1搜索字段.Location = New System.Drawing.Point(232, 6)
        Me.ComboBox1搜索字段.Name = "ComboBox1搜索字段"
        Me.ComboBox1搜索字段.Size = New System.Drawing.Size(80, 20)
        Me.ComboBox1搜索字段.Text = "全部"
        Me.ComboBox1搜索字段.TabIndex = 14
        '
        'ComboBox1搜索分类
        '
        Me.ComboBox1搜索分类.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1搜索分类.Location = New System.Drawing.Point(318, 6)
        Me.ComboBox1搜索分类.Name = "ComboBox1搜索分类"
        Me.ComboBox1搜索分类.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox1搜索分类.TabIndex = 15
        '
        'CheckBox1包含子分类
        '
        Me.CheckBox1包含子分类.AutoSize = True
        Me.CheckBox1包含子分类.Location = New System.Drawing.Point(464, 8)
        Me.CheckBox1包含子分类.Name = "CheckBox1包含子分类"
        Me.CheckBox1包含子分类.Size = New System.Drawing.Size(90, 16)
        Me.CheckBox1包含子分类.Text = "包含子分类"
        Me.CheckBox1包含子分类.TabIndex = 16
        '
        'Button1确定搜索
        '
        Me.Button1确定搜索.Location = New System.Drawing.Point(560, 5)
        Me.Button1确定搜索.Name = "Button1确定搜索"
        Me.Button1确定搜索.Size = New System.Drawing.Size(75, 23)
        Me.Button1确定搜索.Text = "搜索"
        Me.Button1确定搜索.UseVisualStyleBackColor = True
        Me.Button1确定搜索.TabIndex = 17
        '
        'CheckBox1显示产品图片
        '
        Me.CheckBox1显示产品图片.AutoSize = True
        Me.CheckBox1显示产品图片.Location = New System.Drawing.Point(645, 8)
        Me.CheckBox1显示产品图片.Name = "CheckBox1显示产品图片"
        Me.CheckBox1显示产品图片.Size = New System.Drawing.Size(100, 16)
        Me.CheckBox1显示产品图片.Text = "显示产品图片"
        Me.CheckBox1显示产品图片.TabIndex = 18
        '
        'CheckBox隐藏0库存
        '
        Me.CheckBox隐藏0库存.AutoSize = True
        Me.CheckBox隐藏0库存.Visible = False
        Me.CheckBox隐藏0库存.Location = New System.Drawing.Point(750, 8)
        Me.CheckBox隐藏0库存.Name = "CheckBox隐藏0库存"
        Me.CheckBox隐藏0库存.Size = New System.Drawing.Size(90, 16)
        Me.CheckBox隐藏0库存.Text = "隐藏0库存"
        Me.CheckBox隐藏0库存.TabIndex = 19
        '
        'Button1确定选中商品
        '
        Me.Button1确定选中商品.Visible = False
        Me.Button1确定选中商品.Location = New System.Drawing.Point(860, 5)
        Me.Button1确定选中商品.Name = "Button1确定选中商品"
        Me.Button1确定选中商品.Size = New System.Drawing.Size(110, 23)
        Me.Button1确定选中商品.Text = "确定选中商品"
        Me.Button1确定选中商品.UseVisualStyleBackColor = True
        Me.Button1确定选中商品.TabIndex = 20
        '
        'DataGridView2分类
        '
        Me.DataGridView2分类.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DataGridView2分类.AllowUserToAddRows = False
        Me.DataGridView2分类.ReadOnly = True
        Me.DataGridView2分类.RowHeadersVisible = False
        Me.DataGridView2分类.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2分类.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1分类id, Me.Column1分类名称})
        Me.DataGridView2分类.Location = New System.Drawing.Point(6, 34)
        Me.DataGridView2分类.Name = "DataGridView2分类"
        Me.DataGridView2分类.Size = New System.Drawing.Size(160, 440)
        Me.DataGridView2分类.TabIndex = 21
        '
        'DataGridView1
        '
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1商品ID, Me.Column1编号, Me.Column1图片, Me.Column1名称, Me.Column1助记码, Me.Column1分类, Me.Column1过期时间, Me.Column1规格, Me.Column1单位, Me.Column1库存, Me.Column1入库价, Me.Column1入库价合计, Me.Column1出库价, Me.Column1出库小计金额, Me.Column1条码, Me.Column1报警数, Me.Column1备注, Me.Column1自定义1, Me.Column1自定义2, Me.Column1自定义3, Me.Column1自定义4, Me.Column1自定义5, Me.Column1自定义6, New System.Windows.Forms.DataGridViewTextBoxColumn With {.Name = "类别编码", .Visible = False}, New System.Windows.Forms.DataGridViewTextBoxColumn With {.Name = "类别编号", .Visible = False}, New System.Windows.Forms.DataGridViewTextBoxColumn With {.Name = "规格编号", .Visible = False}, New System.Windows.Forms.DataGridViewTextBoxColumn With {.Name = "单位编号", .Visible = False}})
        Me.DataGridView1.Location = New System.Drawing.Point(170, 34)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(816, 414)
        Me.DataGridView1.TabIndex = 22
        '
        'GroupBox1等待添加产品ID
        '
        Me.GroupBox1等待添加产品ID.Controls.Add(Me.TextBox1等待添加产品ID)
        Me.GroupBox1等待添加产品ID.Controls.Add(Me.Button1完成商品选择)
        Me.GroupBox1等待添加产品ID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1等待添加产品ID.Visible = False
        Me.GroupBox1等待添加产品ID.Location = New System.Drawing.Point(170, 370)
        Me.GroupBox1等待添加产品ID.Name = "GroupBox1等待添加产品ID"
        Me.GroupBox1等待添加产品ID.Size = New System.Drawing.Size(816, 78)
        Me.GroupBox1等待添加产品ID.Text = "等待添加的商品ID"
        Me.GroupBox1等待添加产品ID.TabIndex = 23
        '
        'TextBox1等待添加产品ID
        '
        Me.TextBox1等待添加产品ID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1等待添加产品ID.Multiline = True
        Me.TextBox1等待添加产品ID.Location = New System.Drawing.Point(8, 18)
        Me.TextBox1等待添加产品ID.Name = "TextBox1等待添加产品ID"
        Me.TextBox1等待添加产品ID.Size = New System.Drawing.Size(660, 52)
        Me.TextBox1等待添加产品ID.TabIndex = 24
        '
        'Button1完成商品选择
        '
        Me.Button1完成商品选择.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1完成商品选择.Location = New System.Drawing.Point(676, 18)
        Me.Button1完成商品选择.Name = "Button1完成商品选择"
        Me.Button1完成商品选择.Size = New System.Drawing.Size(130, 52)
        Me.Button1完成商品选择.Text = "完成商品选择"
        Me.Button1完成商品选择.UseVisualStyleBackColor = True
        Me.Button1完成商品选择.TabIndex = 25
        '
        'DataGridView1合计
        '
        Me.DataGridView1合计.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1合计.AllowUserToAddRows = False
        Me.DataGridView1合计.ColumnHeadersVisible = False
        Me.DataGridView1合计.ReadOnly = True
        Me.DataGridView1合计.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridView1合计.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1合计, Me.DataGridViewTextBoxColumn2, Me.Column1合计图片, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, New System.Windows.Forms.DataGridViewTextBoxColumn With {.Name = "过期时间合计", .Width = 80, .ReadOnly = True}, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9库存, Me.DataGridViewTextBoxColumn9入库价, Me.Column1合计在_库存小计金额, Me.DataGridViewTextBoxColumn9出库价, Me.Column1合计出库小计金额, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, New System.Windows.Forms.DataGridViewTextBoxColumn With {.Name = "自定义1合计", .Width = 70, .ReadOnly = True}, New System.Windows.Forms.DataGridViewTextBoxColumn With {.Name = "自定义2合计", .Width = 70, .ReadOnly = True}, New System.Windows.Forms.DataGridViewTextBoxColumn With {.Name = "自定义3合计", .Width = 70, .ReadOnly = True}, New System.Windows.Forms.DataGridViewTextBoxColumn With {.Name = "自定义4合计", .Width = 70, .ReadOnly = True}, New System.Windows.Forms.DataGridViewTextBoxColumn With {.Name = "自定义5合计", .Width = 70, .ReadOnly = True}, New System.Windows.Forms.DataGridViewTextBoxColumn With {.Name = "自定义6合计", .Width = 70, .ReadOnly = True}, New System.Windows.Forms.DataGridViewTextBoxColumn With {.Name = "类别编码合计", .Visible = False}, New System.Windows.Forms.DataGridViewTextBoxColumn With {.Name = "类别编号合计", .Visible = False}, New System.Windows.Forms.DataGridViewTextBoxColumn With {.Name = "规格编号合计", .Visible = False}, New System.Windows.Forms.DataGridViewTextBoxColumn With {.Name = "单位编号合计", .Visible = False}})
        Me.DataGridView1合计.Location = New System.Drawing.Point(170, 448)
        Me.DataGridView1合计.Name = "DataGridView1合计"
        Me.DataGridView1合计.Size = New System.Drawing.Size(816, 26)
        Me.DataGridView1合计.TabIndex = 26
        '
        'Panel1分页
        '
        Me.Panel1分页.Controls.Add(Me.Label28)
        Me.Panel1分页.Controls.Add(Me.TextBox1每页商品数)
        Me.Panel1分页.Controls.Add(Me.Button1头页)
        Me.Panel1分页.Controls.Add(Me.Button1上一页)
        Me.Panel1分页.Controls.Add(Me.Button1下一页)
        Me.Panel1分页.Controls.Add(Me.Button1尾页)
        Me.Panel1分页.Controls.Add(Me.Label1页数统计)
        Me.Panel1分页.Controls.Add(Me.Label29)
        Me.Panel1分页.Controls.Add(Me.TextBox1跳转)
        Me.Panel1分页.Controls.Add(Me.Button1跳转)
        Me.Panel1分页.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1分页.Location = New System.Drawing.Point(170, 478)
        Me.Panel1分页.Name = "Panel1分页"
        Me.Panel1分页.Size = New System.Drawing.Size(816, 30)
        Me.Panel1分页.TabIndex = 27
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(3, 8)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(70, 12)
        Me.Label28.Text = "每页商品数:"
        '
        'TextBox1每页商品数
        '
        Me.TextBox1每页商品数.Location = New System.Drawing.Point(78, 4)
        Me.TextBox1每页商品数.Name = "TextBox1每页商品数"
        Me.TextBox1每页商品数.Size = New System.Drawing.Size(40, 21)
        Me.TextBox1每页商品数.Text = "50"
        Me.TextBox1每页商品数.TabIndex = 28
        '
        'Button1头页
        '
        Me.Button1头页.Location = New System.Drawing.Point(126, 3)
        Me.Button1头页.Name = "Button1头页"
        Me.Button1头页.Size = New System.Drawing.Size(55, 23)
        Me.Button1头页.Text = "首页"
        Me.Button1头页.UseVisualStyleBackColor = True
        Me.Button1头页.TabIndex = 29
        '
        'Button1上一页
        '
        Me.Button1上一页.Location = New System.Drawing.Point(185, 3)
        Me.Button1上一页.Name = "Button1上一页"
        Me.Button1上一页.Size = New System.Drawing.Size(55, 23)
        Me.Button1上一页.Text = "上一页"
        Me.Button1上一页.UseVisualStyleBackColor = True
        Me.Button1上一页.TabIndex = 30
        '
        'Button1下一页
        '
        Me.Button1下一页.Location = New System.Drawing.Point(244, 3)
        Me.Button1下一页.Name = "Button1下一页"
        Me.Button1下一页.Size = New System.Drawing.Size(55, 23)
        Me.Button1下一页.Text = "下一页"
        Me.Button1下一页.UseVisualStyleBackColor = True
        Me.Button1下一页.TabIndex = 31
        '
        'Button1尾页
        '
        Me.Button1尾页.Location = New System.Drawing.Point(303, 3)
        Me.Button1尾页.Name = "Button1尾页"
        Me.Button1尾页.Size = New System.Drawing.Size(55, 23)
        Me.Button1尾页.Text = "尾页"
        Me.Button1尾页.UseVisualStyleBackColor = True
        Me.Button1尾页.TabIndex = 32
        '
        'Label1页数统计
        '
        Me.Label1页数统计.AutoSize = True
        Me.Label1页数统计.Location = New System.Drawing.Point(366, 8)
        Me.Label1页数统计.Name = "Label1页数统计"
        Me.Label1页数统计.Size = New System.Drawing.Size(24, 12)
        Me.Label1页数统计.Text = "1/1"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(600, 8)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(50, 12)
        Me.Label29.Text = "跳转到:"
        '
        'TextBox1跳转
        '
        Me.TextBox1跳转.Location = New System.Drawing.Point(652, 4)
        Me.TextBox1跳转.Name = "TextBox1跳转"
        Me.TextBox1跳转.Size = New System.Drawing.Size(40, 21)
        Me.TextBox1跳转.TabIndex = 33
        '
        'Button1跳转
        '
        Me.Button1跳转.Location = New System.Drawing.Point(698, 3)
        Me.Button1跳转.Name = "Button1跳转"
        Me.Button1跳转.Size = New System.Drawing.Size(55, 23)
        Me.Button1跳转.Text = "跳转"
        Me.Button1跳转.UseVisualStyleBackColor = True
        Me.Button1跳转.TabIndex = 34
        '
        'Panel1价格统计
        '
        Me.Panel1价格统计.Controls.Add(Me.Label1成本总合计)
        Me.Panel1价格统计.Controls.Add(Me.Label1库存统计)
        Me.Panel1价格统计.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1价格统计.Location = New System.Drawing.Point(170, 512)
        Me.Panel1价格统计.Name = "Panel1价格统计"
        Me.Panel1价格统计.Size = New System.Drawing.Size(816, 30)
        Me.Panel1价格统计.TabIndex = 35
        '
        'Label1成本总合计
        '
        Me.Label1成本总合计.AutoSize = True
        Me.Label1成本总合计.Location = New System.Drawing.Point(3, 8)
        Me.Label1成本总合计.Name = "Label1成本总合计"
        Me.Label1成本总合计.Size = New System.Drawing.Size(80, 12)
        Me.Label1成本总合计.Text = "成本总合计:"
        '
        'Label1库存统计
        '
        Me.Label1库存统计.AutoSize = True
        Me.Label1库存统计.Location = New System.Drawing.Point(300, 8)
        Me.Label1库存统计.Name = "Label1库存统计"
        Me.Label1库存统计.Size = New System.Drawing.Size(60, 12)
        Me.Label1库存统计.Text = "库存统计:"
        '
        'ProgressBar进度77
        '
        Me.ProgressBar进度77.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar进度77.Visible = False
        Me.ProgressBar进度77.Location = New System.Drawing.Point(6, 480)
        Me.ProgressBar进度77.Name = "ProgressBar进度77"
        Me.ProgressBar进度77.Size = New System.Drawing.Size(160, 16)
        Me.ProgressBar进度77.TabIndex = 36
        '
        'PictureBox1进度条
        '
        Me.PictureBox1进度条.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox1进度条.Visible = False
        Me.PictureBox1进度条.Location = New System.Drawing.Point(540, 200)
        Me.PictureBox1进度条.Name = "PictureBox1进度条"
        Me.PictureBox1进度条.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1进度条.TabIndex = 37
        '
        'PictureBox3删除
        '
        Me.PictureBox3删除.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox3删除.Visible = False
        Me.PictureBox3删除.Location = New System.Drawing.Point(600, 200)
        Me.PictureBox3删除.Name = "PictureBox3删除"
        Me.PictureBox3删除.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox3删除.TabIndex = 38
        '
        'DataGridView导出所有产品信息
        '
        Me.DataGridView导出所有产品信息.Visible = False
        Me.DataGridView导出所有产品信息.AllowUserToAddRows = False
        Me.DataGridView导出所有产品信息.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1_全部_名称, Me.Column1_全部_编码, Me.Column1_全部_助记码, Me.Column1_全部_分类, Me.Column1_全部_规格, Me.Column1_全部_库存, Me.Column1_全部_单位, Me.Column1_全部_单价, Me.Column1_全部_出库价, Me.Column1_全部_条码, Me.Column1_全部_报警数, Me.Column1_全部_备注})
        Me.DataGridView导出所有产品信息.Location = New System.Drawing.Point(6, 548)
        Me.DataGridView导出所有产品信息.Name = "DataGridView导出所有产品信息"
        Me.DataGridView导出所有产品信息.Size = New System.Drawing.Size(160, 20)
        Me.DataGridView导出所有产品信息.TabIndex = 39
        '
        'Label商品名称
        '
        Me.Label商品名称.AutoSize = True
        Me.Label商品名称.Location = New System.Drawing.Point(20, 19)
        Me.Label商品名称.Name = "Label商品名称"
        Me.Label商品名称.Size = New System.Drawing.Size(70, 12)
        Me.Label商品名称.Text = "商品名称"
        '
        'TextBox1商品名称
        '
        Me.TextBox1商品名称.Location = New System.Drawing.Point(100, 15)
        Me.TextBox1商品名称.Name = "TextBox1商品名称"
        Me.TextBox1商品名称.Size = New System.Drawing.Size(270, 21)
        Me.TextBox1商品名称.TabIndex = 40
        '
        'Label商品编码
        '
        Me.Label商品编码.AutoSize = True
        Me.Label商品编码.Location = New System.Drawing.Point(20, 49)
        Me.Label商品编码.Name = "Label商品编码"
        Me.Label商品编码.Size = New System.Drawing.Size(70, 12)
        Me.Label商品编码.Text = "商品编码"
        '
        'TextBox1编码前缀
        '
        Me.TextBox1编码前缀.Location = New System.Drawing.Point(100, 45)
        Me.TextBox1编码前缀.Name = "TextBox1编码前缀"
        Me.TextBox1编码前缀.Size = New System.Drawing.Size(60, 21)
        Me.TextBox1编码前缀.TabIndex = 41
        '
        'TextBox1编码
        '
        Me.TextBox1编码.Location = New System.Drawing.Point(165, 45)
        Me.TextBox1编码.Name = "TextBox1编码"
        Me.TextBox1编码.Size = New System.Drawing.Size(205, 21)
        Me.TextBox1编码.TabIndex = 42
        '
        'Label规格
        '
        Me.Label规格.AutoSize = True
        Me.Label规格.Location = New System.Drawing.Point(20, 79)
        Me.Label规格.Name = "Label规格"
        Me.Label规格.Size = New System.Drawing.Size(70, 12)
        Me.Label规格.Text = "规格"
        '
        'ComboBox1规格
        '
        Me.ComboBox1规格.Location = New System.Drawing.Point(100, 75)
        Me.ComboBox1规格.Name = "ComboBox1规格"
        Me.ComboBox1规格.Size = New System.Drawing.Size(150, 20)
        Me.ComboBox1规格.TabIndex = 43
        '
        'TextBox搜索规格
        '
        Me.TextBox搜索规格.Location = New System.Drawing.Point(256, 75)
        Me.TextBox搜索规格.Name = "TextBox搜索规格"
        Me.TextBox搜索规格.Size = New System.Drawing.Size(60, 21)
        Me.TextBox搜索规格.TabIndex = 44
        '
        'Button搜索规格
        '
        Me.Button搜索规格.Location = New System.Drawing.Point(320, 74)
        Me.Button搜索规格.Name = "Button搜索规格"
        Me.Button搜索规格.Size = New System.Drawing.Size(50, 23)
        Me.Button搜索规格.Text = "搜索"
        Me.Button搜索规格.UseVisualStyleBackColor = True
        Me.Button搜索规格.TabIndex = 45
        '
        'Label单位
        '
        Me.Label单位.AutoSize = True
        Me.Label单位.Location = New System.Drawing.Point(20, 109)
        Me.Label单位.Name = "Label单位"
        Me.Label单位.Size = New System.Drawing.Size(70, 12)
        Me.Label单位.Text = "单位"
        '
        'ComboBox1单位
        '
        Me.ComboBox1单位.Location = New System.Drawing.Point(100, 105)
        Me.ComboBox1单位.Name = "ComboBox1单位"
        Me.ComboBox1单位.Size = New System.Drawing.Size(150, 20)
        Me.ComboBox1单位.TabIndex = 46
        '
        'TextBox搜索单位
        '
        Me.TextBox搜索单位.Location = New System.Drawing.Point(256, 105)
        Me.TextBox搜索单位.Name = "TextBox搜索单位"
        Me.TextBox搜索单位.Size = New System.Drawing.Size(60, 21)
        Me.TextBox搜索单位.TabIndex = 47
        '
        'Button搜索单位
        '
        Me.Button搜索单位.Location = New System.Drawing.Point(320, 104)
        Me.Button搜索单位.Name = "Button搜索单位"
        Me.Button搜索单位.Size = New System.Drawing.Size(50, 23)
        Me.Button搜索单位.Text = "搜索"
        Me.Button搜索单位.UseVisualStyleBackColor = True
        Me.Button搜索单位.TabIndex = 48
        '
        'Label类别
        '
        Me.Label类别.AutoSize = True
        Me.Label类别.Location = New System.Drawing.Point(20, 139)
        Me.Label类别.Name = "Label类别"
        Me.Label类别.Size = New System.Drawing.Size(70, 12)
        Me.Label类别.Text = "类别"
        '
        'ComboBox1类别
        '
        Me.ComboBox1类别.Location = New System.Drawing.Point(100, 135)
        Me.ComboBox1类别.Name = "ComboBox1类别"
        Me.ComboBox1类别.Size = New System.Drawing.Size(150, 20)
        Me.ComboBox1类别.TabIndex = 49
        '
        'TextBox搜索类别
        '
        Me.TextBox搜索类别.Location = New System.Drawing.Point(256, 135)
        Me.TextBox搜索类别.Name = "TextBox搜索类别"
        Me.TextBox搜索类别.Size = New System.Drawing.Size(60, 21)
        Me.TextBox搜索类别.TabIndex = 50
        '
        'Button搜索类别
        '
        Me.Button搜索类别.Location = New System.Drawing.Point(320, 134)
        Me.Button搜索类别.Name = "Button搜索类别"
        Me.Button搜索类别.Size = New System.Drawing.Size(50, 23)
        Me.Button搜索类别.Text = "搜索"
        Me.Button搜索类别.UseVisualStyleBackColor = True
        Me.Button搜索类别.TabIndex = 51
        '
        'Label助记码
        '
        Me.Label助记码.AutoSize = True
        Me.Label助记码.Location = New System.Drawing.Point(20, 169)
        Me.Label助记码.Name = "Label助记码"
        Me.Label助记码.Size = New System.Drawing.Size(70, 12)
        Me.Label助记码.Text = "助记码"
        '
        'TextBox1助记码
        '
        Me.TextBox1助记码.Location = New System.Drawing.Point(100, 165)
        Me.TextBox1助记码.Name = "TextBox1助记码"
        Me.TextBox1助记码.Size = New System.Drawing.Size(270, 21)
        Me.TextBox1助记码.TabIndex = 52
        '
        'Label条码
        '
        Me.Label条码.AutoSize = True
        Me.Label条码.Location = New System.Drawing.Point(20, 199)
        Me.Label条码.Name = "Label条码"
        Me.Label条码.Size = New System.Drawing.Size(70, 12)
        Me.Label条码.Text = "条码"
        '
        'TextBox1条码
        '
        Me.TextBox1条码.Location = New System.Drawing.Point(100, 195)
        Me.TextBox1条码.Name = "TextBox1条码"
        Me.TextBox1条码.Size = New System.Drawing.Size(270, 21)
        Me.TextBox1条码.TabIndex = 53
        '
        'Label入库价
        '
        Me.Label入库价.AutoSize = True
        Me.Label入库价.Location = New System.Drawing.Point(20, 229)
        Me.Label入库价.Name = "Label入库价"
        Me.Label入库价.Size = New System.Drawing.Size(70, 12)
        Me.Label入库价.Text = "入库价"
        '
        'TextBox1单价
        '
        Me.TextBox1单价.Location = New System.Drawing.Point(100, 225)
        Me.TextBox1单价.Name = "TextBox1单价"
        Me.TextBox1单价.Size = New System.Drawing.Size(120, 21)
        Me.TextBox1单价.Text = "0"
        Me.TextBox1单价.TabIndex = 54
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(20, 259)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(70, 12)
        Me.Label26.Text = "出库价"
        '
        'TextBox1出库价
        '
        Me.TextBox1出库价.Location = New System.Drawing.Point(100, 255)
        Me.TextBox1出库价.Name = "TextBox1出库价"
        Me.TextBox1出库价.Size = New System.Drawing.Size(120, 21)
        Me.TextBox1出库价.Text = "0"
        Me.TextBox1出库价.TabIndex = 55
        '
        'Label库存
        '
        Me.Label库存.AutoSize = True
        Me.Label库存.Location = New System.Drawing.Point(20, 289)
        Me.Label库存.Name = "Label库存"
        Me.Label库存.Size = New System.Drawing.Size(70, 12)
        Me.Label库存.Text = "库存"
        '
        'TextBox1库存
        '
        Me.TextBox1库存.Location = New System.Drawing.Point(100, 285)
        Me.TextBox1库存.Name = "TextBox1库存"
        Me.TextBox1库存.Size = New System.Drawing.Size(120, 21)
        Me.TextBox1库存.Text = "0"
        Me.TextBox1库存.TabIndex = 56
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(20, 319)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(70, 12)
        Me.Label8.Text = "报警数"
        '
        'NumericUpDown1报警数
        '
        Me.NumericUpDown1报警数.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.NumericUpDown1报警数.Location = New System.Drawing.Point(100, 315)
        Me.NumericUpDown1报警数.Name = "NumericUpDown1报警数"
        Me.NumericUpDown1报警数.Size = New System.Drawing.Size(120, 21)
        Me.NumericUpDown1报警数.TabIndex = 57
        '
        'Label备注
        '
        Me.Label备注.AutoSize = True
        Me.Label备注.Location = New System.Drawing.Point(20, 349)
        Me.Label备注.Name = "Label备注"
        Me.Label备注.Size = New System.Drawing.Size(70, 12)
        Me.Label备注.Text = "备注"
        '
        'TextBox1备注
        '
        Me.TextBox1备注.Multiline = True
        Me.TextBox1备注.Location = New System.Drawing.Point(100, 345)
        Me.TextBox1备注.Name = "TextBox1备注"
        Me.TextBox1备注.Size = New System.Drawing.Size(270, 50)
        Me.TextBox1备注.TabIndex = 58
        '
        'Label自定义1
        '
        Me.Label自定义1.AutoSize = True
        Me.Label自定义1.Location = New System.Drawing.Point(400, 19)
        Me.Label自定义1.Name = "Label自定义1"
        Me.Label自定义1.Size = New System.Drawing.Size(70, 12)
        Me.Label自定义1.Text = "自定义1"
        '
        'TextBox1自定义1
        '
        Me.TextBox1自定义1.Location = New System.Drawing.Point(480, 15)
        Me.TextBox1自定义1.Name = "TextBox1自定义1"
        Me.TextBox1自定义1.Size = New System.Drawing.Size(250, 21)
        Me.TextBox1自定义1.TabIndex = 59
        '
        'Label自定义2
        '
        Me.Label自定义2.AutoSize = True
        Me.Label自定义2.Location = New System.Drawing.Point(400, 49)
        Me.Label自定义2.Name = "Label自定义2"
        Me.Label自定义2.Size = New System.Drawing.Size(70, 12)
        Me.Label自定义2.Text = "自定义2"
        '
        'TextBox1自定义2
        '
        Me.TextBox1自定义2.Location = New System.Drawing.Point(480, 45)
        Me.TextBox1自定义2.Name = "TextBox1自定义2"
        Me.TextBox1自定义2.Size = New System.Drawing.Size(250, 21)
        Me.TextBox1自定义2.TabIndex = 60
        '
        'Label自定义3
        '
        Me.Label自定义3.AutoSize = True
        Me.Label自定义3.Location = New System.Drawing.Point(400, 79)
        Me.Label自定义3.Name = "Label自定义3"
        Me.Label自定义3.Size = New System.Drawing.Size(70, 12)
        Me.Label自定义3.Text = "自定义3"
        '
        'TextBox1自定义3
        '
        Me.TextBox1自定义3.Location = New System.Drawing.Point(480, 75)
        Me.TextBox1自定义3.Name = "TextBox1自定义3"
        Me.TextBox1自定义3.Size = New System.Drawing.Size(250, 21)
        Me.TextBox1自定义3.TabIndex = 61
        '
        'Label自定义4
        '
        Me.Label自定义4.AutoSize = True
        Me.Label自定义4.Location = New System.Drawing.Point(400, 109)
        Me.Label自定义4.Name = "Label自定义4"
        Me.Label自定义4.Size = New System.Drawing.Size(70, 12)
        Me.Label自定义4.Text = "自定义4"
        '
        'TextBox1自定义4
        '
        Me.TextBox1自定义4.Location = New System.Drawing.Point(480, 105)
        Me.TextBox1自定义4.Name = "TextBox1自定义4"
        Me.TextBox1自定义4.Size = New System.Drawing.Size(250, 21)
        Me.TextBox1自定义4.TabIndex = 62
        '
        'Label自定义5
        '
        Me.Label自定义5.AutoSize = True
        Me.Label自定义5.Location = New System.Drawing.Point(400, 139)
        Me.Label自定义5.Name = "Label自定义5"
        Me.Label自定义5.Size = New System.Drawing.Size(70, 12)
        Me.Label自定义5.Text = "自定义5"
        '
        'TextBox1自定义5
        '
        Me.TextBox1自定义5.Location = New System.Drawing.Point(480, 135)
        Me.TextBox1自定义5.Name = "TextBox1自定义5"
        Me.TextBox1自定义5.Size = New System.Drawing.Size(250, 21)
        Me.TextBox1自定义5.TabIndex = 63
        '
        'Label自定义6
        '
        Me.Label自定义6.AutoSize = True
        Me.Label自定义6.Location = New System.Drawing.Point(400, 169)
        Me.Label自定义6.Name = "Label自定义6"
        Me.Label自定义6.Size = New System.Drawing.Size(70, 12)
        Me.Label自定义6.Text = "自定义6"
        '
        'TextBox1自定义6
        '
        Me.TextBox1自定义6.Location = New System.Drawing.Point(480, 165)
        Me.TextBox1自定义6.Name = "TextBox1自定义6"
        Me.TextBox1自定义6.Size = New System.Drawing.Size(250, 21)
        Me.TextBox1自定义6.TabIndex = 64
        '
        'Panel1过期时间
        '
        Me.Panel1过期时间.Controls.Add(Me.Label5)
        Me.Panel1过期时间.Controls.Add(Me.DateTimePicker1过期时间)
        Me.Panel1过期时间.Controls.Add(Me.Label6)
        Me.Panel1过期时间.Location = New System.Drawing.Point(400, 192)
        Me.Panel1过期时间.Name = "Panel1过期时间"
        Me.Panel1过期时间.Size = New System.Drawing.Size(340, 30)
        Me.Panel1过期时间.TabIndex = 65
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(0, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 12)
        Me.Label5.Text = "过期时间"
        '
        'DateTimePicker1过期时间
        '
        Me.DateTimePicker1过期时间.Location = New System.Drawing.Point(80, 4)
        Me.DateTimePicker1过期时间.Name = "DateTimePicker1过期时间"
        Me.DateTimePicker1过期时间.Size = New System.Drawing.Size(150, 21)
        Me.DateTimePicker1过期时间.TabIndex = 66
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(236, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 12)
        Me.Label6.Text = "(到期前提醒)"
        '
        'Label商品图片
        '
        Me.Label商品图片.AutoSize = True
        Me.Label商品图片.Location = New System.Drawing.Point(400, 232)
        Me.Label商品图片.Name = "Label商品图片"
        Me.Label商品图片.Size = New System.Drawing.Size(70, 12)
        Me.Label商品图片.Text = "商品图片"
        '
        'TextBox1产品图片地址
        '
        Me.TextBox1产品图片地址.Location = New System.Drawing.Point(480, 228)
        Me.TextBox1产品图片地址.Name = "TextBox1产品图片地址"
        Me.TextBox1产品图片地址.Size = New System.Drawing.Size(190, 21)
        Me.TextBox1产品图片地址.TabIndex = 67
        '
        'Button1选择产品图片
        '
        Me.Button1选择产品图片.Location = New System.Drawing.Point(676, 227)
        Me.Button1选择产品图片.Name = "Button1选择产品图片"
        Me.Button1选择产品图片.Size = New System.Drawing.Size(54, 23)
        Me.Button1选择产品图片.Text = "选择"
        Me.Button1选择产品图片.UseVisualStyleBackColor = True
        Me.Button1选择产品图片.TabIndex = 68
        '
        'PictureBox1产品图片地址
        '
        Me.PictureBox1产品图片地址.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1产品图片地址.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1产品图片地址.Location = New System.Drawing.Point(480, 256)
        Me.PictureBox1产品图片地址.Name = "PictureBox1产品图片地址"
        Me.PictureBox1产品图片地址.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox1产品图片地址.TabIndex = 69
        '
        'CheckBox1检测同名
        '
        Me.CheckBox1检测同名.AutoSize = True
        Me.CheckBox1检测同名.Location = New System.Drawing.Point(480, 366)
        Me.CheckBox1检测同名.Name = "CheckBox1检测同名"
        Me.CheckBox1检测同名.Size = New System.Drawing.Size(80, 16)
        Me.CheckBox1检测同名.Text = "检测同名"
        Me.CheckBox1检测同名.TabIndex = 70
        '
        'CheckBox_图片上传到SQL数据库
        '
        Me.CheckBox_图片上传到SQL数据库.AutoSize = True
        Me.CheckBox_图片上传到SQL数据库.Location = New System.Drawing.Point(580, 366)
        Me.CheckBox_图片上传到SQL数据库.Name = "CheckBox_图片上传到SQL数据库"
        Me.CheckBox_图片上传到SQL数据库.Size = New System.Drawing.Size(130, 16)
        Me.CheckBox_图片上传到SQL数据库.Text = "图片上传到数据库"
        Me.CheckBox_图片上传到SQL数据库.TabIndex = 71
        '
        'Button1确定添加
        '
        Me.Button1确定添加.Location = New System.Drawing.Point(100, 410)
        Me.Button1确定添加.Name = "Button1确定添加"
        Me.Button1确定添加.Size = New System.Drawing.Size(100, 30)
        Me.Button1确定添加.Text = "完成添加"
        Me.Button1确定添加.UseVisualStyleBackColor = True
        Me.Button1确定添加.TabIndex = 72
        '
        'Button1关闭窗口
        '
        Me.Button1关闭窗口.Location = New System.Drawing.Point(210, 410)
        Me.Button1关闭窗口.Name = "Button1关闭窗口"
        Me.Button1关闭窗口.Size = New System.Drawing.Size(100, 30)
        Me.Button1关闭窗口.Text = "关闭"
        Me.Button1关闭窗口.UseVisualStyleBackColor = True
        Me.Button1关闭窗口.TabIndex = 73
        '
        'Button1管理
        '
        Me.Button1管理.Location = New System.Drawing.Point(320, 410)
        Me.Button1管理.Name = "Button1管理"
        Me.Button1管理.Size = New System.Drawing.Size(100, 30)
        Me.Button1管理.Text = "管理分类"
        Me.Button1管理.UseVisualStyleBackColor = True
        Me.Button1管理.TabIndex = 74
        '
        'PictureBox1
        '
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(590, 256)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox1.TabIndex = 75
        '
        'PictureBox2
        '
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.Location = New System.Drawing.Point(660, 256)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(60, 60)
        Me.PictureBox2.TabIndex = 76
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.TextBox1_快速添加_规格名称)
        Me.GroupBox2.Controls.Add(Me.Button1添加规格)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.TextBox1_快速添加_单位名称)
        Me.GroupBox2.Controls.Add(Me.Button1添加单位)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.ComboBox1快速类别)
        Me.GroupBox2.Controls.Add(Me.TextBox1_快速添加_类别名称)
        Me.GroupBox2.Controls.Add(Me.Button1添加类别)
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Location = New System.Drawing.Point(750, 15)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(230, 160)
        Me.GroupBox2.Text = "快速添加"
        Me.GroupBox2.TabIndex = 77
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 12)
        Me.Label1.Text = "规格"
        '
        'TextBox1_快速添加_规格名称
        '
        Me.TextBox1_快速添加_规格名称.Location = New System.Drawing.Point(44, 20)
        Me.TextBox1_快速添加_规格名称.Name = "TextBox1_快速添加_规格名称"
        Me.TextBox1_快速添加_规格名称.Size = New System.Drawing.Size(120, 21)
        Me.TextBox1_快速添加_规格名称.TabIndex = 78
        '
        'Button1添加规格
        '
        Me.Button1添加规格.Location = New System.Drawing.Point(170, 19)
        Me.Button1添加规格.Name = "Button1添加规格"
        Me.Button1添加规格.Size = New System.Drawing.Size(50, 23)
        Me.Button1添加规格.Text = "添加"
        Me.Button1添加规格.UseVisualStyleBackColor = True
        Me.Button1添加规格.TabIndex = 79
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 12)
        Me.Label2.Text = "单位"
        '
        'TextBox1_快速添加_单位名称
        '
        Me.TextBox1_快速添加_单位名称.Location = New System.Drawing.Point(44, 50)
        Me.TextBox1_快速添加_单位名称.Name = "TextBox1_快速添加_单位名称"
        Me.TextBox1_快速添加_单位名称.Size = New System.Drawing.Size(120, 21)
        Me.TextBox1_快速添加_单位名称.TabIndex = 80
        '
        'Button1添加单位
        '
        Me.Button1添加单位.Location = New System.Drawing.Point(170, 49)
        Me.Button1添加单位.Name = "Button1添加单位"
        Me.Button1添加单位.Size = New System.Drawing.Size(50, 23)
        Me.Button1添加单位.Text = "添加"
        Me.Button1添加单位.UseVisualStyleBackColor = True
        Me.Button1添加单位.TabIndex = 81
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 12)
        Me.Label3.Text = "类别"
        '
        'ComboBox1快速类别
        '
        Me.ComboBox1快速类别.Location = New System.Drawing.Point(44, 80)
        Me.ComboBox1快速类别.Name = "ComboBox1快速类别"
        Me.ComboBox1快速类别.Size = New System.Drawing.Size(176, 20)
        Me.ComboBox1快速类别.TabIndex = 82
        '
        'TextBox1_快速添加_类别名称
        '
        Me.TextBox1_快速添加_类别名称.Location = New System.Drawing.Point(44, 110)
        Me.TextBox1_快速添加_类别名称.Name = "TextBox1_快速添加_类别名称"
        Me.TextBox1_快速添加_类别名称.Size = New System.Drawing.Size(120, 21)
        Me.TextBox1_快速添加_类别名称.TabIndex = 83
        '
        'Button1添加类别
        '
        Me.Button1添加类别.Location = New System.Drawing.Point(170, 109)
        Me.Button1添加类别.Name = "Button1添加类别"
        Me.Button1添加类别.Size = New System.Drawing.Size(50, 23)
        Me.Button1添加类别.Text = "添加"
        Me.Button1添加类别.UseVisualStyleBackColor = True
        Me.Button1添加类别.TabIndex = 84
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 12)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(70, 12)
        Me.Label13.Text = "Excel文件:"
        '
        'TextBox1EXCEL文件地址
        '
        Me.TextBox1EXCEL文件地址.Location = New System.Drawing.Point(76, 8)
        Me.TextBox1EXCEL文件地址.Name = "TextBox1EXCEL文件地址"
        Me.TextBox1EXCEL文件地址.Size = New System.Drawing.Size(300, 21)
        Me.TextBox1EXCEL文件地址.TabIndex = 85
        '
        'Button1选择EXCEL文件
        '
        Me.Button1选择EXCEL文件.Location = New System.Drawing.Point(382, 7)
        Me.Button1选择EXCEL文件.Name = "Button1选择EXCEL文件"
        Me.Button1选择EXCEL文件.Size = New System.Drawing.Size(80, 23)
        Me.Button1选择EXCEL文件.Text = "选择文件"
        Me.Button1选择EXCEL文件.UseVisualStyleBackColor = True
        Me.Button1选择EXCEL文件.TabIndex = 86
        '
        'Button1重新读取
        '
        Me.Button1重新读取.Location = New System.Drawing.Point(466, 7)
        Me.Button1重新读取.Name = "Button1重新读取"
        Me.Button1重新读取.Size = New System.Drawing.Size(80, 23)
        Me.Button1重新读取.Text = "重新读取"
        Me.Button1重新读取.UseVisualStyleBackColor = True
        Me.Button1重新读取.TabIndex = 87
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(556, 12)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(50, 12)
        Me.Label14.Text = "工作表:"
        '
        'ComboBox1表名
        '
        Me.ComboBox1表名.Location = New System.Drawing.Point(606, 8)
        Me.ComboBox1表名.Name = "ComboBox1表名"
        Me.ComboBox1表名.Size = New System.Drawing.Size(120, 20)
        Me.ComboBox1表名.TabIndex = 88
        '
        'CheckBox1第一行为标题
        '
        Me.CheckBox1第一行为标题.AutoSize = True
        Me.CheckBox1第一行为标题.Checked = True
        Me.CheckBox1第一行为标题.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1第一行为标题.Location = New System.Drawing.Point(734, 10)
        Me.CheckBox1第一行为标题.Name = "CheckBox1第一行为标题"
        Me.CheckBox1第一行为标题.Size = New System.Drawing.Size(100, 16)
        Me.CheckBox1第一行为标题.Text = "第一行为标题"
        Me.CheckBox1第一行为标题.TabIndex = 89
        '
        'Button1Excel文件示例
        '
        Me.Button1Excel文件示例.Location = New System.Drawing.Point(850, 7)
        Me.Button1Excel文件示例.Name = "Button1Excel文件示例"
        Me.Button1Excel文件示例.Size = New System.Drawing.Size(110, 23)
        Me.Button1Excel文件示例.Text = "Excel文件示例"
        Me.Button1Excel文件示例.UseVisualStyleBackColor = True
        Me.Button1Excel文件示例.TabIndex = 90
        '
        'Panel2EXCEL文件批量导入
        '
        Me.Panel2EXCEL文件批量导入.Controls.Add(Me.DataGridView2批量导入)
        Me.Panel2EXCEL文件批量导入.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2EXCEL文件批量导入.Location = New System.Drawing.Point(6, 36)
        Me.Panel2EXCEL文件批量导入.Name = "Panel2EXCEL文件批量导入"
        Me.Panel2EXCEL文件批量导入.Size = New System.Drawing.Size(530, 440)
        Me.Panel2EXCEL文件批量导入.TabIndex = 91
        '
        'DataGridView2批量导入
        '
        Me.DataGridView2批量导入.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2批量导入.AllowUserToAddRows = False
        Me.DataGridView2批量导入.ContextMenuStrip = Me.ContextMenuStrip1批量等待导入数据
        Me.DataGridView2批量导入.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2批量导入.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView2批量导入.Name = "DataGridView2批量导入"
        Me.DataGridView2批量导入.Size = New System.Drawing.Size(530, 440)
        Me.DataGridView2批量导入.TabIndex = 92
        '
        'PictureBox1雷达效果
        '
        Me.PictureBox1雷达效果.Visible = False
        Me.PictureBox1雷达效果.Location = New System.Drawing.Point(240, 220)
        Me.PictureBox1雷达效果.Name = "PictureBox1雷达效果"
        Me.PictureBox1雷达效果.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1雷达效果.TabIndex = 93
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label_批量_商品名称)
        Me.GroupBox1.Controls.Add(Me.ComboBox商品名称)
        Me.GroupBox1.Controls.Add(Me.Label_批量_商品编码)
        Me.GroupBox1.Controls.Add(Me.ComboBox编码)
        Me.GroupBox1.Controls.Add(Me.Label_批量_助记码)
        Me.GroupBox1.Controls.Add(Me.ComboBox助记码)
        Me.GroupBox1.Controls.Add(Me.Label_批量_条码)
        Me.GroupBox1.Controls.Add(Me.ComboBox条码)
        Me.GroupBox1.Controls.Add(Me.Label_批量_规格)
        Me.GroupBox1.Controls.Add(Me.ComboBox规格)
        Me.GroupBox1.Controls.Add(Me.Label_批量_单位)
        Me.GroupBox1.Controls.Add(Me.ComboBox单位)
        Me.GroupBox1.Controls.Add(Me.Label_批量_库存)
        Me.GroupBox1.Controls.Add(Me.ComboBox库存)
        Me.GroupBox1.Controls.Add(Me.Label_批量_入库价)
        Me.GroupBox1.Controls.Add(Me.ComboBox单价)
        Me.GroupBox1.Controls.Add(Me.Label_批量_出库价)
        Me.GroupBox1.Controls.Add(Me.ComboBox1出库价)
        Me.GroupBox1.Controls.Add(Me.Label_批量_备注)
        Me.GroupBox1.Controls.Add(Me.ComboBox备注)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.ComboBox类别)
        Me.GroupBox1.Controls.Add(Me.Label_批量_报警数)
        Me.GroupBox1.Controls.Add(Me.ComboBox报警数)
        Me.GroupBox1.Controls.Add(Me.TextBox1批量导入报警数)
        Me.GroupBox1.Controls.Add(Me.Label_批量_商品图片)
        Me.GroupBox1.Controls.Add(Me.ComboBox1产品图片地址)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.TextBox1产品图片前缀)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.TextBox1产品图片后缀)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.TextBox1批量导入编码前缀)
        Me.GroupBox1.Controls.Add(Me.Label_导入_自定义1)
        Me.GroupBox1.Controls.Add(Me.ComboBox1_导入_自定义1)
        Me.GroupBox1.Controls.Add(Me.Label_导入_自定义2)
        Me.GroupBox1.Controls.Add(Me.ComboBox1_导入_自定义2)
        Me.GroupBox1.Controls.Add(Me.Label_导入_自定义3)
        Me.GroupBox1.Controls.Add(Me.ComboBox1_导入_自定义3)
        Me.GroupBox1.Controls.Add(Me.Label_导入_自定义4)
        Me.GroupBox1.Controls.Add(Me.ComboBox1_导入_自定义4)
        Me.GroupBox1.Controls.Add(Me.Label_导入_自定义5)
        Me.GroupBox1.Controls.Add(Me.ComboBox1_导入_自定义5)
        Me.GroupBox1.Controls.Add(Me.Label_导入_自定义6)
        Me.GroupBox1.Controls.Add(Me.ComboBox1_导入_自定义6)
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Location = New System.Drawing.Point(542, 36)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(440, 300)
        Me.GroupBox1.Text = "导入列对应"
        Me.GroupBox1.TabIndex = 94
        '
        'Label_批量_商品名称
        '
        Me.Label_批量_商品名称.AutoSize = True
        Me.Label_批量_商品名称.Location = New System.Drawing.Point(8, 22)
        Me.Label_批量_商品名称.Name = "Label_批量_商品名称"
        Me.Label_批量_商品名称.Size = New System.Drawing.Size(60, 12)
        Me.Label_批量_商品名称.Text = "商品名称"
        '
        'ComboBox商品名称
        '
        Me.ComboBox商品名称.Location = New System.Drawing.Point(70, 18)
        Me.ComboBox商品名称.Name = "ComboBox商品名称"
        Me.ComboBox商品名称.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox商品名称.TabIndex = 95
        '
        'Label_批量_商品编码
        '
        Me.Label_批量_商品编码.AutoSize = True
        Me.Label_批量_商品编码.Location = New System.Drawing.Point(8, 48)
        Me.Label_批量_商品编码.Name = "Label_批量_商品编码"
        Me.Label_批量_商品编码.Size = New System.Drawing.Size(60, 12)
        Me.Label_批量_商品编码.Text = "商品编码"
        '
        'ComboBox编码
        '
        Me.ComboBox编码.Location = New System.Drawing.Point(70, 44)
        Me.ComboBox编码.Name = "ComboBox编码"
        Me.ComboBox编码.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox编码.TabIndex = 96
        '
        'Label_批量_助记码
        '
        Me.Label_批量_助记码.AutoSize = True
        Me.Label_批量_助记码.Location = New System.Drawing.Point(8, 74)
        Me.Label_批量_助记码.Name = "Label_批量_助记码"
        Me.Label_批量_助记码.Size = New System.Drawing.Size(60, 12)
        Me.Label_批量_助记码.Text = "助记码"
        '
        'ComboBox助记码
        '
        Me.ComboBox助记码.Location = New System.Drawing.Point(70, 70)
        Me.ComboBox助记码.Name = "ComboBox助记码"
        Me.ComboBox助记码.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox助记码.TabIndex = 97
        '
        'Label_批量_条码
        '
        Me.Label_批量_条码.AutoSize = True
        Me.Label_批量_条码.Location = New System.Drawing.Point(8, 100)
        Me.Label_批量_条码.Name = "Label_批量_条码"
        Me.Label_批量_条码.Size = New System.Drawing.Size(60, 12)
        Me.Label_批量_条码.Text = "条码"
        '
        'ComboBox条码
        '
        Me.ComboBox条码.Location = New System.Drawing.Point(70, 96)
        Me.ComboBox条码.Name = "ComboBox条码"
        Me.ComboBox条码.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox条码.TabIndex = 98
        '
        'Label_批量_规格
        '
        Me.Label_批量_规格.AutoSize = True
        Me.Label_批量_规格.Location = New System.Drawing.Point(8, 126)
        Me.Label_批量_规格.Name = "Label_批量_规格"
        Me.Label_批量_规格.Size = New System.Drawing.Size(60, 12)
        Me.Label_批量_规格.Text = "规格"
        '
        'ComboBox规格
        '
        Me.ComboBox规格.Location = New System.Drawing.Point(70, 122)
        Me.ComboBox规格.Name = "ComboBox规格"
        Me.ComboBox规格.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox规格.TabIndex = 99
        '
        'Label_批量_单位
        '
        Me.Label_批量_单位.AutoSize = True
        Me.Label_批量_单位.Location = New System.Drawing.Point(8, 152)
        Me.Label_批量_单位.Name = "Label_批量_单位"
        Me.Label_批量_单位.Size = New System.Drawing.Size(60, 12)
        Me.Label_批量_单位.Text = "单位"
        '
        'ComboBox单位
        '
        Me.ComboBox单位.Location = New System.Drawing.Point(70, 148)
        Me.ComboBox单位.Name = "ComboBox单位"
        Me.ComboBox单位.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox单位.TabIndex = 100
        '
        'Label_批量_库存
        '
        Me.Label_批量_库存.AutoSize = True
        Me.Label_批量_库存.Location = New System.Drawing.Point(8, 178)
        Me.Label_批量_库存.Name = "Label_批量_库存"
        Me.Label_批量_库存.Size = New System.Drawing.Size(60, 12)
        Me.Label_批量_库存.Text = "库存"
        '
        'ComboBox库存
        '
        Me.ComboBox库存.Location = New System.Drawing.Point(70, 174)
        Me.ComboBox库存.Name = "ComboBox库存"
        Me.ComboBox库存.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox库存.TabIndex = 101
        '
        'Label_批量_入库价
        '
        Me.Label_批量_入库价.AutoSize = True
        Me.Label_批量_入库价.Location = New System.Drawing.Point(8, 204)
        Me.Label_批量_入库价.Name = "Label_批量_入库价"
        Me.Label_批量_入库价.Size = New System.Drawing.Size(60, 12)
        Me.Label_批量_入库价.Text = "入库价"
        '
        'ComboBox单价
        '
        Me.ComboBox单价.Location = New System.Drawing.Point(70, 200)
        Me.ComboBox单价.Name = "ComboBox单价"
        Me.ComboBox单价.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox单价.TabIndex = 102
        '
        'Label_批量_出库价
        '
        Me.Label_批量_出库价.AutoSize = True
        Me.Label_批量_出库价.Location = New System.Drawing.Point(8, 230)
        Me.Label_批量_出库价.Name = "Label_批量_出库价"
        Me.Label_批量_出库价.Size = New System.Drawing.Size(60, 12)
        Me.Label_批量_出库价.Text = "出库价"
        '
        'ComboBox1出库价
        '
        Me.ComboBox1出库价.Location = New System.Drawing.Point(70, 226)
        Me.ComboBox1出库价.Name = "ComboBox1出库价"
        Me.ComboBox1出库价.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox1出库价.TabIndex = 103
        '
        'Label_批量_备注
        '
        Me.Label_批量_备注.AutoSize = True
        Me.Label_批量_备注.Location = New System.Drawing.Point(8, 256)
        Me.Label_批量_备注.Name = "Label_批量_备注"
        Me.Label_批量_备注.Size = New System.Drawing.Size(60, 12)
        Me.Label_批量_备注.Text = "备注"
        '
        'ComboBox备注
        '
        Me.ComboBox备注.Location = New System.Drawing.Point(70, 252)
        Me.ComboBox备注.Name = "ComboBox备注"
        Me.ComboBox备注.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox备注.TabIndex = 104
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 280)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(60, 12)
        Me.Label16.Text = "类别"
        '
        'ComboBox类别
        '
        Me.ComboBox类别.Location = New System.Drawing.Point(70, 276)
        Me.ComboBox类别.Name = "ComboBox类别"
        Me.ComboBox类别.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox类别.TabIndex = 105
        '
        'Label_批量_报警数
        '
        Me.Label_批量_报警数.AutoSize = True
        Me.Label_批量_报警数.Location = New System.Drawing.Point(222, 22)
        Me.Label_批量_报警数.Name = "Label_批量_报警数"
        Me.Label_批量_报警数.Size = New System.Drawing.Size(60, 12)
        Me.Label_批量_报警数.Text = "报警数"
        '
        'ComboBox报警数
        '
        Me.ComboBox报警数.Location = New System.Drawing.Point(284, 18)
        Me.ComboBox报警数.Name = "ComboBox报警数"
        Me.ComboBox报警数.Size = New System.Drawing.Size(90, 20)
        Me.ComboBox报警数.TabIndex = 106
        '
        'TextBox1批量导入报警数
        '
        Me.TextBox1批量导入报警数.Location = New System.Drawing.Point(378, 18)
        Me.TextBox1批量导入报警数.Name = "TextBox1批量导入报警数"
        Me.TextBox1批量导入报警数.Size = New System.Drawing.Size(54, 21)
        Me.TextBox1批量导入报警数.TabIndex = 107
        '
        'Label_批量_商品图片
        '
        Me.Label_批量_商品图片.AutoSize = True
        Me.Label_批量_商品图片.Location = New System.Drawing.Point(222, 48)
        Me.Label_批量_商品图片.Name = "Label_批量_商品图片"
        Me.Label_批量_商品图片.Size = New System.Drawing.Size(60, 12)
        Me.Label_批量_商品图片.Text = "商品图片"
        '
        'ComboBox1产品图片地址
        '
        Me.ComboBox1产品图片地址.Location = New System.Drawing.Point(284, 44)
        Me.ComboBox1产品图片地址.Name = "ComboBox1产品图片地址"
        Me.ComboBox1产品图片地址.Size = New System.Drawing.Size(148, 20)
        Me.ComboBox1产品图片地址.TabIndex = 108
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(222, 74)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(60, 12)
        Me.Label31.Text = "图片前缀"
        '
        'TextBox1产品图片前缀
        '
        Me.TextBox1产品图片前缀.Location = New System.Drawing.Point(284, 70)
        Me.TextBox1产品图片前缀.Name = "TextBox1产品图片前缀"
        Me.TextBox1产品图片前缀.Size = New System.Drawing.Size(148, 21)
        Me.TextBox1产品图片前缀.TabIndex = 109
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(222, 100)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(60, 12)
        Me.Label32.Text = "图片后缀"
        '
        'TextBox1产品图片后缀
        '
        Me.TextBox1产品图片后缀.Location = New System.Drawing.Point(284, 96)
        Me.TextBox1产品图片后缀.Name = "TextBox1产品图片后缀"
        Me.TextBox1产品图片后缀.Size = New System.Drawing.Size(148, 21)
        Me.TextBox1产品图片后缀.TabIndex = 110
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(222, 126)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(60, 12)
        Me.Label30.Text = "编码前缀"
        '
        'TextBox1批量导入编码前缀
        '
        Me.TextBox1批量导入编码前缀.Location = New System.Drawing.Point(284, 122)
        Me.TextBox1批量导入编码前缀.Name = "TextBox1批量导入编码前缀"
        Me.TextBox1批量导入编码前缀.Size = New System.Drawing.Size(148, 21)
        Me.TextBox1批量导入编码前缀.TabIndex = 111
        '
        'Label_导入_自定义1
        '
        Me.Label_导入_自定义1.AutoSize = True
        Me.Label_导入_自定义1.Location = New System.Drawing.Point(222, 152)
        Me.Label_导入_自定义1.Name = "Label_导入_自定义1"
        Me.Label_导入_自定义1.Size = New System.Drawing.Size(60, 12)
        Me.Label_导入_自定义1.Text = "自定义1"
        '
        'ComboBox1_导入_自定义1
        '
        Me.ComboBox1_导入_自定义1.Location = New System.Drawing.Point(284, 148)
        Me.ComboBox1_导入_自定义1.Name = "ComboBox1_导入_自定义1"
        Me.ComboBox1_导入_自定义1.Size = New System.Drawing.Size(148, 20)
        Me.ComboBox1_导入_自定义1.TabIndex = 112
        '
        'Label_导入_自定义2
        '
        Me.Label_导入_自定义2.AutoSize = True
        Me.Label_导入_自定义2.Location = New System.Drawing.Point(222, 174)
        Me.Label_导入_自定义2.Name = "Label_导入_自定义2"
        Me.Label_导入_自定义2.Size = New System.Drawing.Size(60, 12)
        Me.Label_导入_自定义2.Text = "自定义2"
        '
        'ComboBox1_导入_自定义2
        '
        Me.ComboBox1_导入_自定义2.Location = New System.Drawing.Point(284, 170)
        Me.ComboBox1_导入_自定义2.Name = "ComboBox1_导入_自定义2"
        Me.ComboBox1_导入_自定义2.Size = New System.Drawing.Size(148, 20)
        Me.ComboBox1_导入_自定义2.TabIndex = 113
        '
        'Label_导入_自定义3
        '
        Me.Label_导入_自定义3.AutoSize = True
        Me.Label_导入_自定义3.Location = New System.Drawing.Point(222, 196)
        Me.Label_导入_自定义3.Name = "Label_导入_自定义3"
        Me.Label_导入_自定义3.Size = New System.Drawing.Size(60, 12)
        Me.Label_导入_自定义3.Text = "自定义3"
        '
        'ComboBox1_导入_自定义3
        '
        Me.ComboBox1_导入_自定义3.Location = New System.Drawing.Point(284, 192)
        Me.ComboBox1_导入_自定义3.Name = "ComboBox1_导入_自定义3"
        Me.ComboBox1_导入_自定义3.Size = New System.Drawing.Size(148, 20)
        Me.ComboBox1_导入_自定义3.TabIndex = 114
        '
        'Label_导入_自定义4
        '
        Me.Label_导入_自定义4.AutoSize = True
        Me.Label_导入_自定义4.Location = New System.Drawing.Point(222, 218)
        Me.Label_导入_自定义4.Name = "Label_导入_自定义4"
        Me.Label_导入_自定义4.Size = New System.Drawing.Size(60, 12)
        Me.Label_导入_自定义4.Text = "自定义4"
        '
        'ComboBox1_导入_自定义4
        '
        Me.ComboBox1_导入_自定义4.Location = New System.Drawing.Point(284, 214)
        Me.ComboBox1_导入_自定义4.Name = "ComboBox1_导入_自定义4"
        Me.ComboBox1_导入_自定义4.Size = New System.Drawing.Size(148, 20)
        Me.ComboBox1_导入_自定义4.TabIndex = 115
        '
        'Label_导入_自定义5
        '
        Me.Label_导入_自定义5.AutoSize = True
        Me.Label_导入_自定义5.Location = New System.Drawing.Point(222, 240)
        Me.Label_导入_自定义5.Name = "Label_导入_自定义5"
        Me.Label_导入_自定义5.Size = New System.Drawing.Size(60, 12)
        Me.Label_导入_自定义5.Text = "自定义5"
        '
        'ComboBox1_导入_自定义5
        '
        Me.ComboBox1_导入_自定义5.Location = New System.Drawing.Point(284, 236)
        Me.ComboBox1_导入_自定义5.Name = "ComboBox1_导入_自定义5"
        Me.ComboBox1_导入_自定义5.Size = New System.Drawing.Size(148, 20)
        Me.ComboBox1_导入_自定义5.TabIndex = 116
        '
        'Label_导入_自定义6
        '
        Me.Label_导入_自定义6.AutoSize = True
        Me.Label_导入_自定义6.Location = New System.Drawing.Point(222, 262)
        Me.Label_导入_自定义6.Name = "Label_导入_自定义6"
        Me.Label_导入_自定义6.Size = New System.Drawing.Size(60, 12)
        Me.Label_导入_自定义6.Text = "自定义6"
        '
        'ComboBox1_导入_自定义6
        '
        Me.ComboBox1_导入_自定义6.Location = New System.Drawing.Point(284, 258)
        Me.ComboBox1_导入_自定义6.Name = "ComboBox1_导入_自定义6"
        Me.ComboBox1_导入_自定义6.Size = New System.Drawing.Size(148, 20)
        Me.ComboBox1_导入_自定义6.TabIndex = 117
        '
        'GroupBox1判断重复条件
        '
        Me.GroupBox1判断重复条件.Controls.Add(Me.Panel2判断条件)
        Me.GroupBox1判断重复条件.Controls.Add(Me.CheckBox1批量导入判断_商品ID)
        Me.GroupBox1判断重复条件.Controls.Add(Me.Panel2批量修改库存商品ID)
        Me.GroupBox1判断重复条件.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1判断重复条件.Location = New System.Drawing.Point(542, 340)
        Me.GroupBox1判断重复条件.Name = "GroupBox1判断重复条件"
        Me.GroupBox1判断重复条件.Size = New System.Drawing.Size(440, 80)
        Me.GroupBox1判断重复条件.Text = "判断重复条件"
        Me.GroupBox1判断重复条件.TabIndex = 118
        '
        'Panel2判断条件
        '
        Me.Panel2判断条件.Controls.Add(Me.CheckBox1批量导入判断_商品名称)
        Me.Panel2判断条件.Controls.Add(Me.CheckBox1批量导入判断_编码)
        Me.Panel2判断条件.Controls.Add(Me.CheckBox1批量导入判断_条码)
        Me.Panel2判断条件.Controls.Add(Me.CheckBox1批量导入判断_助记码)
        Me.Panel2判断条件.Location = New System.Drawing.Point(6, 16)
        Me.Panel2判断条件.Name = "Panel2判断条件"
        Me.Panel2判断条件.Size = New System.Drawing.Size(428, 26)
        Me.Panel2判断条件.TabIndex = 119
        '
        'CheckBox1批量导入判断_商品名称
        '
        Me.CheckBox1批量导入判断_商品名称.AutoSize = True
        Me.CheckBox1批量导入判断_商品名称.Location = New System.Drawing.Point(2, 5)
        Me.CheckBox1批量导入判断_商品名称.Name = "CheckBox1批量导入判断_商品名称"
        Me.CheckBox1批量导入判断_商品名称.Size = New System.Drawing.Size(80, 16)
        Me.CheckBox1批量导入判断_商品名称.Text = "商品名称"
        Me.CheckBox1批量导入判断_商品名称.TabIndex = 120
        '
        'CheckBox1批量导入判断_编码
        '
        Me.CheckBox1批量导入判断_编码.AutoSize = True
        Me.CheckBox1批量导入判断_编码.Location = New System.Drawing.Point(92, 5)
        Me.CheckBox1批量导入判断_编码.Name = "CheckBox1批量导入判断_编码"
        Me.CheckBox1批量导入判断_编码.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox1批量导入判断_编码.Text = "编码"
        Me.CheckBox1批量导入判断_编码.TabIndex = 121
        '
        'CheckBox1批量导入判断_条码
        '
        Me.CheckBox1批量导入判断_条码.AutoSize = True
        Me.CheckBox1批量导入判断_条码.Location = New System.Drawing.Point(162, 5)
        Me.CheckBox1批量导入判断_条码.Name = "CheckBox1批量导入判断_条码"
        Me.CheckBox1批量导入判断_条码.Size = New System.Drawing.Size(60, 16)
        Me.CheckBox1批量导入判断_条码.Text = "条码"
        Me.CheckBox1批量导入判断_条码.TabIndex = 122
        '
        'CheckBox1批量导入判断_助记码
        '
        Me.CheckBox1批量导入判断_助记码.AutoSize = True
        Me.CheckBox1批量导入判断_助记码.Location = New System.Drawing.Point(232, 5)
        Me.CheckBox1批量导入判断_助记码.Name = "CheckBox1批量导入判断_助记码"
        Me.CheckBox1批量导入判断_助记码.Size = New System.Drawing.Size(70, 16)
        Me.CheckBox1批量导入判断_助记码.Text = "助记码"
        Me.CheckBox1批量导入判断_助记码.TabIndex = 123
        '
        'CheckBox1批量导入判断_商品ID
        '
        Me.CheckBox1批量导入判断_商品ID.AutoSize = True
        Me.CheckBox1批量导入判断_商品ID.Visible = False
        Me.CheckBox1批量导入判断_商品ID.Location = New System.Drawing.Point(8, 50)
        Me.CheckBox1批量导入判断_商品ID.Name = "CheckBox1批量导入判断_商品ID"
        Me.CheckBox1批量导入判断_商品ID.Size = New System.Drawing.Size(70, 16)
        Me.CheckBox1批量导入判断_商品ID.Text = "商品ID"
        Me.CheckBox1批量导入判断_商品ID.TabIndex = 124
        '
        'Panel2批量修改库存商品ID
        '
        Me.Panel2批量修改库存商品ID.Controls.Add(Me.Label4)
        Me.Panel2批量修改库存商品ID.Controls.Add(Me.ComboBox1商品ID)
        Me.Panel2批量修改库存商品ID.Visible = False
        Me.Panel2批量修改库存商品ID.Location = New System.Drawing.Point(90, 44)
        Me.Panel2批量修改库存商品ID.Name = "Panel2批量修改库存商品ID"
        Me.Panel2批量修改库存商品ID.Size = New System.Drawing.Size(340, 30)
        Me.Panel2批量修改库存商品ID.TabIndex = 125
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(2, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 12)
        Me.Label4.Text = "商品ID列"
        '
        'ComboBox1商品ID
        '
        Me.ComboBox1商品ID.Location = New System.Drawing.Point(70, 4)
        Me.ComboBox1商品ID.Name = "ComboBox1商品ID"
        Me.ComboBox1商品ID.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox1商品ID.TabIndex = 126
        '
        'ListBox1批量导入分类
        '
        Me.ListBox1批量导入分类.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox1批量导入分类.Location = New System.Drawing.Point(542, 426)
        Me.ListBox1批量导入分类.Name = "ListBox1批量导入分类"
        Me.ListBox1批量导入分类.Size = New System.Drawing.Size(140, 100)
        Me.ListBox1批量导入分类.ItemHeight = 12
        Me.ListBox1批量导入分类.TabIndex = 127
        '
        'ListBox1批量导入单位
        '
        Me.ListBox1批量导入单位.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox1批量导入单位.Location = New System.Drawing.Point(692, 426)
        Me.ListBox1批量导入单位.Name = "ListBox1批量导入单位"
        Me.ListBox1批量导入单位.Size = New System.Drawing.Size(140, 100)
        Me.ListBox1批量导入单位.ItemHeight = 12
        Me.ListBox1批量导入单位.TabIndex = 128
        '
        'ListBox1批量导入规格
        '
        Me.ListBox1批量导入规格.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox1批量导入规格.Location = New System.Drawing.Point(842, 426)
        Me.ListBox1批量导入规格.Name = "ListBox1批量导入规格"
        Me.ListBox1批量导入规格.Size = New System.Drawing.Size(140, 100)
        Me.ListBox1批量导入规格.ItemHeight = 12
        Me.ListBox1批量导入规格.TabIndex = 129
        '
        'ListBox1规格
        '
        Me.ListBox1规格.Visible = False
        Me.ListBox1规格.Location = New System.Drawing.Point(842, 426)
        Me.ListBox1规格.Name = "ListBox1规格"
        Me.ListBox1规格.Size = New System.Drawing.Size(140, 100)
        Me.ListBox1规格.ItemHeight = 12
        Me.ListBox1规格.TabIndex = 130
        '
        'ListBox1单位
        '
        Me.ListBox1单位.Visible = False
        Me.ListBox1单位.Location = New System.Drawing.Point(692, 426)
        Me.ListBox1单位.Name = "ListBox1单位"
        Me.ListBox1单位.Size = New System.Drawing.Size(140, 100)
        Me.ListBox1单位.ItemHeight = 12
        Me.ListBox1单位.TabIndex = 131
        '
        'Button1批量导入管理分类
        '
        Me.Button1批量导入管理分类.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1批量导入管理分类.Location = New System.Drawing.Point(6, 484)
        Me.Button1批量导入管理分类.Name = "Button1批量导入管理分类"
        Me.Button1批量导入管理分类.Size = New System.Drawing.Size(100, 28)
        Me.Button1批量导入管理分类.Text = "管理分类"
        Me.Button1批量导入管理分类.UseVisualStyleBackColor = True
        Me.Button1批量导入管理分类.TabIndex = 132
        '
        'Button1确定开始批量导入
        '
        Me.Button1确定开始批量导入.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1确定开始批量导入.Location = New System.Drawing.Point(112, 484)
        Me.Button1确定开始批量导入.Name = "Button1确定开始批量导入"
        Me.Button1确定开始批量导入.Size = New System.Drawing.Size(120, 28)
        Me.Button1确定开始批量导入.Text = "确定开始导入"
        Me.Button1确定开始批量导入.UseVisualStyleBackColor = True
        Me.Button1确定开始批量导入.TabIndex = 133
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(240, 488)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(296, 20)
        Me.ProgressBar1.TabIndex = 134
        '
        'Label25导入状态
        '
        Me.Label25导入状态.AutoSize = True
        Me.Label25导入状态.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label25导入状态.Location = New System.Drawing.Point(6, 520)
        Me.Label25导入状态.Name = "Label25导入状态"
        Me.Label25导入状态.Size = New System.Drawing.Size(60, 12)
        '
        'Column1商品ID
        '
        Me.Column1商品ID.HeaderText = "商品ID"
        Me.Column1商品ID.Name = "id"
        Me.Column1商品ID.Width = 60
        Me.Column1商品ID.ReadOnly = True
        '
        'Column1编号
        '
        Me.Column1编号.HeaderText = "编码"
        Me.Column1编号.Name = "编号"
        Me.Column1编号.Width = 80
        Me.Column1编号.ReadOnly = True
        '
        'Column1图片
        '
        Me.Column1图片.HeaderText = "图片"
        Me.Column1图片.Name = "图片"
        Me.Column1图片.Width = 40
        Me.Column1图片.ReadOnly = True
        Me.Column1图片.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        '
        'Column1名称
        '
        Me.Column1名称.HeaderText = "名称"
        Me.Column1名称.Name = "名称"
        Me.Column1名称.Width = 140
        Me.Column1名称.ReadOnly = True
        '
        'Column1助记码
        '
        Me.Column1助记码.HeaderText = "助记码"
        Me.Column1助记码.Name = "助记码"
        Me.Column1助记码.Width = 70
        Me.Column1助记码.ReadOnly = True
        '
        'Column1分类
        '
        Me.Column1分类.HeaderText = "分类"
        Me.Column1分类.Name = "分类"
        Me.Column1分类.Width = 80
        Me.Column1分类.ReadOnly = True
        '
        'Column1过期时间
        '
        Me.Column1过期时间.HeaderText = "过期时间"
        Me.Column1过期时间.Name = "过期时间"
        Me.Column1过期时间.Width = 80
        Me.Column1过期时间.ReadOnly = True
        '
        'Column1规格
        '
        Me.Column1规格.HeaderText = "规格"
        Me.Column1规格.Name = "规格"
        Me.Column1规格.Width = 70
        Me.Column1规格.ReadOnly = True
        '
        'Column1单位
        '
        Me.Column1单位.HeaderText = "单位"
        Me.Column1单位.Name = "单位"
        Me.Column1单位.Width = 50
        Me.Column1单位.ReadOnly = True
        '
        'Column1库存
        '
        Me.Column1库存.HeaderText = "库存"
        Me.Column1库存.Name = "库存"
        Me.Column1库存.Width = 60
        Me.Column1库存.ReadOnly = True
        '
        'Column1入库价
        '
        Me.Column1入库价.HeaderText = "入库价"
        Me.Column1入库价.Name = "入库价"
        Me.Column1入库价.Width = 70
        Me.Column1入库价.ReadOnly = True
        '
        'Column1入库价合计
        '
        Me.Column1入库价合计.HeaderText = "入库价合计"
        Me.Column1入库价合计.Name = "入库价合计"
        Me.Column1入库价合计.Width = 80
        Me.Column1入库价合计.ReadOnly = True
        '
        'Column1出库价
        '
        Me.Column1出库价.HeaderText = "出库价"
        Me.Column1出库价.Name = "出库价"
        Me.Column1出库价.Width = 70
        Me.Column1出库价.ReadOnly = True
        '
        'Column1出库小计金额
        '
        Me.Column1出库小计金额.HeaderText = "出库小计金额"
        Me.Column1出库小计金额.Name = "出库小计金额"
        Me.Column1出库小计金额.Width = 80
        Me.Column1出库小计金额.ReadOnly = True
        '
        'Column1条码
        '
        Me.Column1条码.HeaderText = "条码"
        Me.Column1条码.Name = "条码"
        Me.Column1条码.Width = 90
        Me.Column1条码.ReadOnly = True
        '
        'Column1报警数
        '
        Me.Column1报警数.HeaderText = "报警数"
        Me.Column1报警数.Name = "报警数"
        Me.Column1报警数.Width = 60
        Me.Column1报警数.ReadOnly = True
        '
        'Column1备注
        '
        Me.Column1备注.HeaderText = "备注"
        Me.Column1备注.Name = "备注"
        Me.Column1备注.Width = 100
        Me.Column1备注.ReadOnly = True
        '
        'Column1自定义1
        '
        Me.Column1自定义1.HeaderText = "自定义1"
        Me.Column1自定义1.Name = "自定义1"
        Me.Column1自定义1.Width = 70
        Me.Column1自定义1.ReadOnly = True
        '
        'Column1自定义2
        '
        Me.Column1自定义2.HeaderText = "自定义2"
        Me.Column1自定义2.Name = "自定义2"
        Me.Column1自定义2.Width = 70
        Me.Column1自定义2.ReadOnly = True
        '
        'Column1自定义3
        '
        Me.Column1自定义3.HeaderText = "自定义3"
        Me.Column1自定义3.Name = "自定义3"
        Me.Column1自定义3.Width = 70
        Me.Column1自定义3.ReadOnly = True
        '
        'Column1自定义4
        '
        Me.Column1自定义4.HeaderText = "自定义4"
        Me.Column1自定义4.Name = "自定义4"
        Me.Column1自定义4.Width = 70
        Me.Column1自定义4.ReadOnly = True
        '
        'Column1自定义5
        '
        Me.Column1自定义5.HeaderText = "自定义5"
        Me.Column1自定义5.Name = "自定义5"
        Me.Column1自定义5.Width = 70
        Me.Column1自定义5.ReadOnly = True
        '
        'Column1自定义6
        '
        Me.Column1自定义6.HeaderText = "自定义6"
        Me.Column1自定义6.Name = "自定义6"
        Me.Column1自定义6.Width = 70
        Me.Column1自定义6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn1合计
        '
        Me.DataGridViewTextBoxColumn1合计.HeaderText = ""
        Me.DataGridViewTextBoxColumn1合计.Name = "操作"
        Me.DataGridViewTextBoxColumn1合计.Width = 60
        Me.DataGridViewTextBoxColumn1合计.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = ""
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 80
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'Column1合计图片
        '
        Me.Column1合计图片.HeaderText = ""
        Me.Column1合计图片.Name = "Column1合计图片"
        Me.Column1合计图片.Width = 40
        Me.Column1合计图片.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = ""
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 140
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = ""
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Width = 70
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = ""
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 80
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = ""
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 80
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = ""
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 70
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9库存
        '
        Me.DataGridViewTextBoxColumn9库存.HeaderText = ""
        Me.DataGridViewTextBoxColumn9库存.Name = "数量"
        Me.DataGridViewTextBoxColumn9库存.Width = 50
        Me.DataGridViewTextBoxColumn9库存.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9入库价
        '
        Me.DataGridViewTextBoxColumn9入库价.HeaderText = ""
        Me.DataGridViewTextBoxColumn9入库价.Name = "批发价"
        Me.DataGridViewTextBoxColumn9入库价.Width = 60
        Me.DataGridViewTextBoxColumn9入库价.ReadOnly = True
        '
        'Column1合计在_库存小计金额
        '
        Me.Column1合计在_库存小计金额.HeaderText = ""
        Me.Column1合计在_库存小计金额.Name = "期初单价"
        Me.Column1合计在_库存小计金额.Width = 70
        Me.Column1合计在_库存小计金额.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9出库价
        '
        Me.DataGridViewTextBoxColumn9出库价.HeaderText = ""
        Me.DataGridViewTextBoxColumn9出库价.Name = "期初数量"
        Me.DataGridViewTextBoxColumn9出库价.Width = 80
        Me.DataGridViewTextBoxColumn9出库价.ReadOnly = True
        '
        'Column1合计出库小计金额
        '
        Me.Column1合计出库小计金额.HeaderText = ""
        Me.Column1合计出库小计金额.Name = "批发"
        Me.Column1合计出库小计金额.Width = 70
        Me.Column1合计出库小计金额.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = ""
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 80
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = ""
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 90
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = ""
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 60
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'Column1分类id
        '
        Me.Column1分类id.HeaderText = "ID"
        Me.Column1分类id.Name = "Column1分类id"
        Me.Column1分类id.Width = 40
        Me.Column1分类id.ReadOnly = True
        Me.Column1分类id.Visible = False
        '
        'Column1分类名称
        '
        Me.Column1分类名称.HeaderText = "分类"
        Me.Column1分类名称.Name = "Column1分类名称"
        Me.Column1分类名称.Width = 140
        '
        'Column1_全部_名称
        '
        Me.Column1_全部_名称.HeaderText = "名称"
        Me.Column1_全部_名称.Name = "Column1_全部_名称"
        Me.Column1_全部_名称.Width = 80
        '
        'Column1_全部_编码
        '
        Me.Column1_全部_编码.HeaderText = "编码"
        Me.Column1_全部_编码.Name = "Column1_全部_编码"
        Me.Column1_全部_编码.Width = 80
        '
        'Column1_全部_助记码
        '
        Me.Column1_全部_助记码.HeaderText = "助记码"
        Me.Column1_全部_助记码.Name = "Column1_全部_助记码"
        Me.Column1_全部_助记码.Width = 80
        '
        'Column1_全部_分类
        '
        Me.Column1_全部_分类.HeaderText = "分类"
        Me.Column1_全部_分类.Name = "Column1_全部_分类"
        Me.Column1_全部_分类.Width = 80
        '
        'Column1_全部_规格
        '
        Me.Column1_全部_规格.HeaderText = "规格"
        Me.Column1_全部_规格.Name = "Column1_全部_规格"
        Me.Column1_全部_规格.Width = 80
        '
        'Column1_全部_库存
        '
        Me.Column1_全部_库存.HeaderText = "库存"
        Me.Column1_全部_库存.Name = "Column1_全部_库存"
        Me.Column1_全部_库存.Width = 80
        '
        'Column1_全部_单位
        '
        Me.Column1_全部_单位.HeaderText = "单位"
        Me.Column1_全部_单位.Name = "Column1_全部_单位"
        Me.Column1_全部_单位.Width = 80
        '
        'Column1_全部_单价
        '
        Me.Column1_全部_单价.HeaderText = "单价"
        Me.Column1_全部_单价.Name = "Column1_全部_单价"
        Me.Column1_全部_单价.Width = 80
        '
        'Column1_全部_出库价
        '
        Me.Column1_全部_出库价.HeaderText = "出库价"
        Me.Column1_全部_出库价.Name = "Column1_全部_出库价"
        Me.Column1_全部_出库价.Width = 80
        '
        'Column1_全部_条码
        '
        Me.Column1_全部_条码.HeaderText = "条码"
        Me.Column1_全部_条码.Name = "Column1_全部_条码"
        Me.Column1_全部_条码.Width = 80
        '
        'Column1_全部_报警数
        '
        Me.Column1_全部_报警数.HeaderText = "报警数"
        Me.Column1_全部_报警数.Name = "Column1_全部_报警数"
        Me.Column1_全部_报警数.Width = 80
        '
        'Column1_全部_备注
        '
        Me.Column1_全部_备注.HeaderText = "备注"
        Me.Column1_全部_备注.Name = "Column1_全部_备注"
        Me.Column1_全部_备注.Width = 80
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.增加ToolStripMenuItem, Me.ToolStripMenuItem7, Me.修改选中商品ToolStripMenuItem, Me.ToolStripMenuItem1, Me.删除选中商品ToolStripMenuItem, Me.删除全部商品ToolStripMenuItem, Me.ToolStripMenuItem2, Me.选中产品归零ToolStripMenuItem, Me.所有产品归零ToolStripMenuItem, Me.ToolStripMenuItem3, Me.商品出入库历史记录ToolStripMenuItem, Me.ToolStripMenuItem4, Me.导出产品ToolStripMenuItem, Me.导出所有产品信息ToolStripMenuItem, Me.导出所有产品信息包括图片ToolStripMenuItem, Me.ToolStripMenuItem5, Me.显示隐藏数据库字段ToolStripMenuItem, Me.重命名数据字段ToolStripMenuItem, Me.ToolStripMenuItem6, Me.打印选中产品标签ToolStripMenuItem, Me.打印全部产品标签ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(220, 22)
        '
        '增加ToolStripMenuItem
        '
        Me.增加ToolStripMenuItem.Name = "增加ToolStripMenuItem"
        Me.增加ToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.增加ToolStripMenuItem.Text = "增加"
        Me.增加ToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(216, 6)
        Me.ToolStripMenuItem7.Visible = False
        '
        '修改选中商品ToolStripMenuItem
        '
        Me.修改选中商品ToolStripMenuItem.Name = "修改选中商品ToolStripMenuItem"
        Me.修改选中商品ToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.修改选中商品ToolStripMenuItem.Text = "修改选中商品"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(216, 6)
        '
        '删除选中商品ToolStripMenuItem
        '
        Me.删除选中商品ToolStripMenuItem.Name = "删除选中商品ToolStripMenuItem"
        Me.删除选中商品ToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.删除选中商品ToolStripMenuItem.Text = "删除选中商品"
        '
        '删除全部商品ToolStripMenuItem
        '
        Me.删除全部商品ToolStripMenuItem.Name = "删除全部商品ToolStripMenuItem"
        Me.删除全部商品ToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.删除全部商品ToolStripMenuItem.Text = "删除全部商品"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(216, 6)
        '
        '选中产品归零ToolStripMenuItem
        '
        Me.选中产品归零ToolStripMenuItem.Name = "选中产品归零ToolStripMenuItem"
        Me.选中产品归零ToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.选中产品归零ToolStripMenuItem.Text = "选中产品归零"
        '
        '所有产品归零ToolStripMenuItem
        '
        Me.所有产品归零ToolStripMenuItem.Name = "所有产品归零ToolStripMenuItem"
        Me.所有产品归零ToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.所有产品归零ToolStripMenuItem.Text = "所有产品归零"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(216, 6)
        '
        '商品出入库历史记录ToolStripMenuItem
        '
        Me.商品出入库历史记录ToolStripMenuItem.Name = "商品出入库历史记录ToolStripMenuItem"
        Me.商品出入库历史记录ToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.商品出入库历史记录ToolStripMenuItem.Text = "商品出入库历史记录"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(216, 6)
        '
        '导出产品ToolStripMenuItem
        '
        Me.导出产品ToolStripMenuItem.Name = "导出产品ToolStripMenuItem"
        Me.导出产品ToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.导出产品ToolStripMenuItem.Text = "导出产品"
        '
        '导出所有产品信息ToolStripMenuItem
        '
        Me.导出所有产品信息ToolStripMenuItem.Name = "导出所有产品信息ToolStripMenuItem"
        Me.导出所有产品信息ToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.导出所有产品信息ToolStripMenuItem.Text = "导出所有产品信息"
        '
        '导出所有产品信息包括图片ToolStripMenuItem
        '
        Me.导出所有产品信息包括图片ToolStripMenuItem.Name = "导出所有产品信息包括图片ToolStripMenuItem"
        Me.导出所有产品信息包括图片ToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.导出所有产品信息包括图片ToolStripMenuItem.Text = "导出所有产品信息(包括图片)"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(216, 6)
        '
        '显示隐藏数据库字段ToolStripMenuItem
        '
        Me.显示隐藏数据库字段ToolStripMenuItem.Name = "显示/隐藏数据库字段"
        Me.显示隐藏数据库字段ToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.显示隐藏数据库字段ToolStripMenuItem.Text = "显示/隐藏数据库字段"
        '
        '重命名数据字段ToolStripMenuItem
        '
        Me.重命名数据字段ToolStripMenuItem.Name = "重命名数据字段ToolStripMenuItem"
        Me.重命名数据字段ToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.重命名数据字段ToolStripMenuItem.Text = "重命名数据字段"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(216, 6)
        '
        '打印选中产品标签ToolStripMenuItem
        '
        Me.打印选中产品标签ToolStripMenuItem.Name = "打印选中产品标签ToolStripMenuItem"
        Me.打印选中产品标签ToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.打印选中产品标签ToolStripMenuItem.Text = "打印选中产品标签"
        '
        '打印全部产品标签ToolStripMenuItem
        '
        Me.打印全部产品标签ToolStripMenuItem.Name = "打印全部产品标签ToolStripMenuItem"
        Me.打印全部产品标签ToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.打印全部产品标签ToolStripMenuItem.Text = "打印全部产品标签"
        '
        'ContextMenuStrip1批量等待导入数据
        '
        Me.ContextMenuStrip1批量等待导入数据.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.删除选中行ToolStripMenuItem})
        Me.ContextMenuStrip1批量等待导入数据.Name = "ContextMenuStrip1批量等待导入数据"
        Me.ContextMenuStrip1批量等待导入数据.Size = New System.Drawing.Size(220, 22)
        '
        '删除选中行ToolStripMenuItem
        '
        Me.删除选中行ToolStripMenuItem.Name = "删除选中行ToolStripMenuItem"
        Me.删除选中行ToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.删除选中行ToolStripMenuItem.Text = "删除选中行"
        '
        'Timer1
        '
        Me.Timer1.Interval = 800
        '
        '产品选择
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 640)
        Me.Controls.Add(Me.Panel1父)
        Me.MinimumSize = New System.Drawing.Size(800, 560)
        Me.Name = "产品选择"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "产品中心"
        Me.ContextMenuStrip1批量等待导入数据.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel2批量修改库存商品ID.ResumeLayout(False)
        Me.Panel2批量修改库存商品ID.PerformLayout()
        Me.Panel2判断条件.ResumeLayout(False)
        Me.Panel2判断条件.PerformLayout()
        Me.GroupBox1判断重复条件.ResumeLayout(False)
        Me.GroupBox1判断重复条件.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2EXCEL文件批量导入.ResumeLayout(False)
        Me.Panel2EXCEL文件批量导入.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel1过期时间.ResumeLayout(False)
        Me.Panel1过期时间.PerformLayout()
        Me.Panel1价格统计.ResumeLayout(False)
        Me.Panel1价格统计.PerformLayout()
        Me.Panel1分页.ResumeLayout(False)
        Me.Panel1分页.PerformLayout()
        Me.GroupBox1等待添加产品ID.ResumeLayout(False)
        Me.GroupBox1等待添加产品ID.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.Panel1父.ResumeLayout(False)
        Me.Panel1父.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1报警数, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2分类, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2批量导入, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1雷达效果, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3删除, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1合计, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1产品图片地址, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1进度条, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView导出所有产品信息, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bdsInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox关闭过期提示, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
