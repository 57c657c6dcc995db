Partial Class 入库单
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(入库单))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1父 = New System.Windows.Forms.Panel()
        Me.Panel1商品组合框 = New System.Windows.Forms.Panel()
        Me.PictureBox1关闭商品组合 = New System.Windows.Forms.PictureBox()
        Me.DataGridView1商品组合 = New System.Windows.Forms.DataGridView()
        Me.Column1商品组合_编号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1商品组合_备注 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button1批量导入商品信息 = New System.Windows.Forms.Button()
        Me.ComboBox1打印模板 = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.CheckBox1自动更新商品价格 = New System.Windows.Forms.CheckBox()
        Me.TextBox1项目名称 = New System.Windows.Forms.ComboBox()
        Me.Button项目管理 = New System.Windows.Forms.Button()
        Me.CheckBox1开启快速添加商品 = New System.Windows.Forms.CheckBox()
        Me.Panel3快速添加商品 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Button1旧单据编号 = New System.Windows.Forms.Button()
        Me.TextBox1旧单据编号 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel2快速添加商品 = New System.Windows.Forms.Panel()
        Me.Button1显示商品组合 = New System.Windows.Forms.Button()
        Me.TextBox1读取商品组合 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Button1快速添加出入库商品ok = New System.Windows.Forms.Button()
        Me.Button1读取商品组合管理 = New System.Windows.Forms.Button()
        Me.Buttonu关闭 = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel1商品统计 = New System.Windows.Forms.Panel()
        Me.Panel套数 = New System.Windows.Forms.Panel()
        Me.PictureBox1套数据说明 = New System.Windows.Forms.PictureBox()
        Me.TextBox1套数 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox1仓管员 = New System.Windows.Forms.ComboBox()
        Me.Button仓管员管理 = New System.Windows.Forms.Button()
        Me.TextBox1进出人 = New System.Windows.Forms.ComboBox()
        Me.Button领料人管理 = New System.Windows.Forms.Button()
        Me.ComboBox付款状态 = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel1扫描枪 = New System.Windows.Forms.Panel()
        Me.TextBox1扫描枪条码 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox1数量 = New System.Windows.Forms.TextBox()
        Me.TextBox1总额 = New System.Windows.Forms.TextBox()
        Me.Label11进出人 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox1备注 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel备注1 = New System.Windows.Forms.Panel()
        Me.TextBox1备注1 = New System.Windows.Forms.TextBox()
        Me.Label1备注1 = New System.Windows.Forms.Label()
        Me.Panel备注2 = New System.Windows.Forms.Panel()
        Me.TextBox1备注2 = New System.Windows.Forms.TextBox()
        Me.Label1备注2 = New System.Windows.Forms.Label()
        Me.Panel备注3 = New System.Windows.Forms.Panel()
        Me.TextBox1备注3 = New System.Windows.Forms.TextBox()
        Me.Label1备注3 = New System.Windows.Forms.Label()
        Me.Panel备注4 = New System.Windows.Forms.Panel()
        Me.TextBox1备注4 = New System.Windows.Forms.TextBox()
        Me.Label1备注4 = New System.Windows.Forms.Label()
        Me.Panel备注5 = New System.Windows.Forms.Panel()
        Me.TextBox1备注5 = New System.Windows.Forms.TextBox()
        Me.Label1备注5 = New System.Windows.Forms.Label()
        Me.Panel备注6 = New System.Windows.Forms.Panel()
        Me.TextBox1备注6 = New System.Windows.Forms.TextBox()
        Me.Label1备注6 = New System.Windows.Forms.Label()
        Me.Button1添加客户供应商 = New System.Windows.Forms.Button()
        Me.CheckBox1显示产品图片 = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1打印标签 = New System.Windows.Forms.Button()
        Me.Button1保存新增 = New System.Windows.Forms.Button()
        Me.Button1保存关闭 = New System.Windows.Forms.Button()
        Me.Button1打印 = New System.Windows.Forms.Button()
        Me.Panel快递单打印 = New System.Windows.Forms.Panel()
        Me.Button下载模板 = New System.Windows.Forms.Button()
        Me.Button管理 = New System.Windows.Forms.Button()
        Me.ComboBox快递单打印_模板 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Button快递单打印 = New System.Windows.Forms.Button()
        Me.TextBox1合同编号 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CheckBox不减库存 = New System.Windows.Forms.CheckBox()
        Me.Button1管理备注 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label1标题 = New System.Windows.Forms.Label()
        Me.Panel1DGV = New System.Windows.Forms.Panel()
        Me.TextBox1上偏移 = New System.Windows.Forms.TextBox()
        Me.TextBox1左偏移 = New System.Windows.Forms.TextBox()
        Me.Panel1自动查询产品 = New System.Windows.Forms.Panel()
        Me.PictureBox1自动查询产品关闭 = New System.Windows.Forms.PictureBox()
        Me.DataGridView1自动查询产品 = New System.Windows.Forms.DataGridView()
        Me.Column1自动选择商品_序号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1自动选择商品_图片 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Column1自动选择商品_商品名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1自动选择商品_规格 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1自动选择商品_分类 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1自动选择商品_商品id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2成品图片 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel1客户自动选择 = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.DataGridView1自动筛选客户 = New System.Windows.Forms.DataGridView()
        Me.Column1自动选择_序号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1自动选择_客户名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1自动选择_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1选择产品提示 = New System.Windows.Forms.Label()
        Me.PictureBox1打印 = New System.Windows.Forms.PictureBox()
        Me.WebBrowser1打印 = New System.Windows.Forms.WebBrowser()
        Me.Label4dgv提示 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1商品编码 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1商品图片 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Column1商品名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1规格 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1单位 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1数量 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1单价 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1金额 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1备注 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1商品id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1库存 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1库存2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1pcid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1助记码 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1条码 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库价 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1出库价 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1自定义1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1自定义2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1自定义3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1自定义4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1自定义5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1自定义6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1订单产品id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2商品信息 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2售价 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2产品编号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2产品名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2品牌 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2规格 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2列扫描次数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2列数量 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2列数量1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2列小计 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2列图片 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2列产品图片 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Column2列添加时间 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2列生产批号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2列规格_2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2列单价 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2标记 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2列物资编码 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2列图片文件 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2列库存数量 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2列零售价 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2列库位 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2简称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2产品型号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2客户名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2类别 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2仓位 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2柜子 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2楼层 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2仓库 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2供应商名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2运费 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2图片 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Column2零售价 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2产品编号字符串 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2备注模板 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2产品ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2列0 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2列1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Column2列2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2列3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2列4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2列5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2列6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2列7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2列8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2列9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2列10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2列11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2列13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2列16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2列17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2列18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2商品编号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2小计 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2单号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2国条码 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2自定义编号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2市场价格 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2最低售价 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2会员价 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2批发价 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2成本单价 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2所属供应商 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2所属类别 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2二级类别 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2图片_ = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Column2单价 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2仓库编号_ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2所属仓库 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2类别编号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2y24原kc = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2y1库位 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2y7YYY6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2y1单 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2y7七e8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2xje但总额 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2y846 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2y3济1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2件数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2颜色 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2位置 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2换算率 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2生产日期 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2有效日期 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2退货ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.删除选中商品ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.重命名列ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.显示数据库列ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.批量添加产品ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button1下拉 = New System.Windows.Forms.Button()
        Me.TextBox1供应商 = New System.Windows.Forms.TextBox()
        Me.Label3供应商 = New System.Windows.Forms.Label()
        Me.DateTimePicker1单据日期 = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox1单据编号 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.Timer窗体显示 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel1父.SuspendLayout()
        Me.Panel1商品组合框.SuspendLayout()
        CType(Me.PictureBox1关闭商品组合, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1商品组合, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3快速添加商品.SuspendLayout()
        Me.Panel2快速添加商品.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel1商品统计.SuspendLayout()
        Me.Panel套数.SuspendLayout()
        CType(Me.PictureBox1套数据说明, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1扫描枪.SuspendLayout()
        Me.Panel备注1.SuspendLayout()
        Me.Panel备注2.SuspendLayout()
        Me.Panel备注3.SuspendLayout()
        Me.Panel备注4.SuspendLayout()
        Me.Panel备注5.SuspendLayout()
        Me.Panel备注6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel快递单打印.SuspendLayout()
        Me.Panel1DGV.SuspendLayout()
        Me.Panel1自动查询产品.SuspendLayout()
        CType(Me.PictureBox1自动查询产品关闭, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1自动查询产品, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1客户自动选择.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1自动筛选客户, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1打印, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1父
        '
        Me.Panel1父.BackColor = System.Drawing.Color.Transparent
        Me.Panel1父.Controls.Add(Me.Panel1商品组合框)
        Me.Panel1父.Controls.Add(Me.Button1批量导入商品信息)
        Me.Panel1父.Controls.Add(Me.ComboBox1打印模板)
        Me.Panel1父.Controls.Add(Me.Label18)
        Me.Panel1父.Controls.Add(Me.CheckBox1自动更新商品价格)
        Me.Panel1父.Controls.Add(Me.TextBox1项目名称)
        Me.Panel1父.Controls.Add(Me.Button项目管理)
        Me.Panel1父.Controls.Add(Me.CheckBox1开启快速添加商品)
        Me.Panel1父.Controls.Add(Me.Panel3快速添加商品)
        Me.Panel1父.Controls.Add(Me.Panel2快速添加商品)
        Me.Panel1父.Controls.Add(Me.Buttonu关闭)
        Me.Panel1父.Controls.Add(Me.FlowLayoutPanel1)
        Me.Panel1父.Controls.Add(Me.Button1添加客户供应商)
        Me.Panel1父.Controls.Add(Me.CheckBox1显示产品图片)
        Me.Panel1父.Controls.Add(Me.Panel1)
        Me.Panel1父.Controls.Add(Me.TextBox1合同编号)
        Me.Panel1父.Controls.Add(Me.Label10)
        Me.Panel1父.Controls.Add(Me.CheckBox不减库存)
        Me.Panel1父.Controls.Add(Me.Button1管理备注)
        Me.Panel1父.Controls.Add(Me.Label9)
        Me.Panel1父.Controls.Add(Me.Label1标题)
        Me.Panel1父.Controls.Add(Me.Panel1DGV)
        Me.Panel1父.Controls.Add(Me.Button1下拉)
        Me.Panel1父.Controls.Add(Me.TextBox1供应商)
        Me.Panel1父.Controls.Add(Me.Label3供应商)
        Me.Panel1父.Controls.Add(Me.DateTimePicker1单据日期)
        Me.Panel1父.Controls.Add(Me.Label2)
        Me.Panel1父.Controls.Add(Me.TextBox1单据编号)
        Me.Panel1父.Controls.Add(Me.Label1)
        Me.Panel1父.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1父.ForeColor = System.Drawing.Color.White
        Me.Panel1父.Location = New System.Drawing.Point(0, 0)
        Me.Panel1父.Name = "Panel1父"
        Me.Panel1父.Size = New System.Drawing.Size(1208, 608)
        Me.Panel1父.TabIndex = 0
        '
        'Panel1商品组合框
        '
        Me.Panel1商品组合框.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1商品组合框.Controls.Add(Me.Label20)
        Me.Panel1商品组合框.Controls.Add(Me.PictureBox1关闭商品组合)
        Me.Panel1商品组合框.Controls.Add(Me.DataGridView1商品组合)
        Me.Panel1商品组合框.ForeColor = System.Drawing.Color.Black
        Me.Panel1商品组合框.Location = New System.Drawing.Point(302, 6)
        Me.Panel1商品组合框.Name = "Panel1商品组合框"
        Me.Panel1商品组合框.Size = New System.Drawing.Size(220, 47)
        Me.Panel1商品组合框.TabIndex = 27
        Me.Panel1商品组合框.Visible = False
        '
        'PictureBox1关闭商品组合
        '
        Me.PictureBox1关闭商品组合.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1关闭商品组合.Image = Global.norrivan.My.Resources.Resources.Rbg
        Me.PictureBox1关闭商品组合.Location = New System.Drawing.Point(202, 3)
        Me.PictureBox1关闭商品组合.Name = "PictureBox1关闭商品组合"
        Me.PictureBox1关闭商品组合.Size = New System.Drawing.Size(13, 13)
        Me.PictureBox1关闭商品组合.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1关闭商品组合.TabIndex = 3
        Me.PictureBox1关闭商品组合.TabStop = False
        '
        'DataGridView1商品组合
        '
        Me.DataGridView1商品组合.AllowUserToAddRows = False
        Me.DataGridView1商品组合.AllowUserToDeleteRows = False
        Me.DataGridView1商品组合.AllowUserToOrderColumns = True
        Me.DataGridView1商品组合.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1商品组合.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1商品组合.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1商品组合_编号, Me.Column1商品组合_备注})
        Me.DataGridView1商品组合.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1商品组合.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1商品组合.Name = "DataGridView1商品组合"
        Me.DataGridView1商品组合.ReadOnly = True
        Me.DataGridView1商品组合.RowTemplate.Height = 23
        Me.DataGridView1商品组合.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1商品组合.Size = New System.Drawing.Size(218, 45)
        Me.DataGridView1商品组合.TabIndex = 0
        '
        'Column1商品组合_编号
        '
        Me.Column1商品组合_编号.HeaderText = "编号"
        Me.Column1商品组合_编号.Name = "Column1商品组合_编号"
        Me.Column1商品组合_编号.ReadOnly = True
        '
        'Column1商品组合_备注
        '
        Me.Column1商品组合_备注.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1商品组合_备注.HeaderText = "备注"
        Me.Column1商品组合_备注.Name = "Column3备注"
        Me.Column1商品组合_备注.ReadOnly = True
        '
        'Button1批量导入商品信息
        '
        Me.Button1批量导入商品信息.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1批量导入商品信息.BackgroundImage = Global.norrivan.My.Resources.Resources.canyu
        Me.Button1批量导入商品信息.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1批量导入商品信息.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1批量导入商品信息.Image = Global.norrivan.My.Resources.Resources.dc
        Me.Button1批量导入商品信息.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1批量导入商品信息.Location = New System.Drawing.Point(1067, 74)
        Me.Button1批量导入商品信息.Name = "Button1批量导入商品信息"
        Me.Button1批量导入商品信息.Size = New System.Drawing.Size(132, 23)
        Me.Button1批量导入商品信息.TabIndex = 54
        Me.Button1批量导入商品信息.Text = "批量导入"
        Me.Button1批量导入商品信息.UseVisualStyleBackColor = True
        '
        'ComboBox1打印模板
        '
        Me.ComboBox1打印模板.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboBox1打印模板.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1打印模板.FormattingEnabled = True
        Me.ComboBox1打印模板.Location = New System.Drawing.Point(852, 4)
        Me.ComboBox1打印模板.Name = "ComboBox1打印模板"
        Me.ComboBox1打印模板.Size = New System.Drawing.Size(143, 20)
        Me.ComboBox1打印模板.TabIndex = 53
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(790, 7)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(59, 12)
        Me.Label18.TabIndex = 52
        Me.Label18.Text = "打印模板:"
        '
        'CheckBox1自动更新商品价格
        '
        Me.CheckBox1自动更新商品价格.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBox1自动更新商品价格.AutoSize = True
        Me.CheckBox1自动更新商品价格.ForeColor = System.Drawing.Color.Maroon
        Me.CheckBox1自动更新商品价格.Location = New System.Drawing.Point(6, 587)
        Me.CheckBox1自动更新商品价格.Name = "CheckBox1自动更新商品价格"
        Me.CheckBox1自动更新商品价格.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox1自动更新商品价格.TabIndex = 51
        Me.CheckBox1自动更新商品价格.Text = "更新商品进销价格"
        Me.ToolTip1.SetToolTip(Me.CheckBox1自动更新商品价格, "勾选后，产品的进价出价会更新,否则更新后&产品进销价格不变!")
        Me.CheckBox1自动更新商品价格.UseVisualStyleBackColor = True
        '
        'TextBox1项目名称
        '
        Me.TextBox1项目名称.FormattingEnabled = True
        Me.TextBox1项目名称.Location = New System.Drawing.Point(779, 75)
        Me.TextBox1项目名称.Name = "TextBox1项目名称"
        Me.TextBox1项目名称.Size = New System.Drawing.Size(103, 20)
        Me.TextBox1项目名称.TabIndex = 50
        '
        'Button项目管理
        '
        Me.Button项目管理.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button项目管理.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button项目管理.ForeColor = System.Drawing.Color.White
        Me.Button项目管理.Location = New System.Drawing.Point(882, 74)
        Me.Button项目管理.Name = "Button项目管理"
        Me.Button项目管理.Size = New System.Drawing.Size(25, 23)
        Me.Button项目管理.TabIndex = 49
        Me.Button项目管理.Text = "<"
        Me.Button项目管理.UseVisualStyleBackColor = False
        '
        'CheckBox1开启快速添加商品
        '
        Me.CheckBox1开启快速添加商品.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox1开启快速添加商品.AutoSize = True
        Me.CheckBox1开启快速添加商品.Location = New System.Drawing.Point(1001, 6)
        Me.CheckBox1开启快速添加商品.Name = "CheckBox1开启快速添加商品"
        Me.CheckBox1开启快速添加商品.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox1开启快速添加商品.TabIndex = 48
        Me.CheckBox1开启快速添加商品.Text = "开启快速添加商品"
        Me.CheckBox1开启快速添加商品.UseVisualStyleBackColor = True
        '
        'Panel3快速添加商品
        '
        Me.Panel3快速添加商品.Controls.Add(Me.Label16)
        Me.Panel3快速添加商品.Controls.Add(Me.Button1旧单据编号)
        Me.Panel3快速添加商品.Controls.Add(Me.TextBox1旧单据编号)
        Me.Panel3快速添加商品.Controls.Add(Me.Label17)
        Me.Panel3快速添加商品.Location = New System.Drawing.Point(6, 34)
        Me.Panel3快速添加商品.Name = "Panel3快速添加商品"
        Me.Panel3快速添加商品.Size = New System.Drawing.Size(291, 39)
        Me.Panel3快速添加商品.TabIndex = 47
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Cyan
        Me.Label16.Location = New System.Drawing.Point(63, 2)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(173, 12)
        Me.Label16.TabIndex = 44
        Me.Label16.Text = "单据手工输入编号，必须唯一!"
        '
        'Button1旧单据编号
        '
        Me.Button1旧单据编号.BackColor = System.Drawing.Color.Indigo
        Me.Button1旧单据编号.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1旧单据编号.ForeColor = System.Drawing.Color.White
        Me.Button1旧单据编号.Location = New System.Drawing.Point(174, 15)
        Me.Button1旧单据编号.Name = "Button1旧单据编号"
        Me.Button1旧单据编号.Size = New System.Drawing.Size(49, 23)
        Me.Button1旧单据编号.TabIndex = 45
        Me.Button1旧单据编号.Text = "确定"
        Me.Button1旧单据编号.UseVisualStyleBackColor = False
        '
        'TextBox1旧单据编号
        '
        Me.TextBox1旧单据编号.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox1旧单据编号.Location = New System.Drawing.Point(65, 17)
        Me.TextBox1旧单据编号.Name = "TextBox1旧单据编号"
        Me.TextBox1旧单据编号.Size = New System.Drawing.Size(101, 21)
        Me.TextBox1旧单据编号.TabIndex = 42
        Me.TextBox1旧单据编号.Text = "系统自动产生"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Cyan
        Me.Label17.Location = New System.Drawing.Point(2, 20)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(71, 12)
        Me.Label17.TabIndex = 41
        Me.Label17.Text = "自定义编号:"
        '
        'Panel2快速添加商品
        '
        Me.Panel2快速添加商品.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2快速添加商品.Controls.Add(Me.Button1显示商品组合)
        Me.Panel2快速添加商品.Controls.Add(Me.TextBox1读取商品组合)
        Me.Panel2快速添加商品.Controls.Add(Me.Label15)
        Me.Panel2快速添加商品.Controls.Add(Me.Label14)
        Me.Panel2快速添加商品.Controls.Add(Me.Button1快速添加出入库商品ok)
        Me.Panel2快速添加商品.Controls.Add(Me.Button1读取商品组合管理)
        Me.Panel2快速添加商品.Location = New System.Drawing.Point(872, 34)
        Me.Panel2快速添加商品.Name = "Panel2快速添加商品"
        Me.Panel2快速添加商品.Size = New System.Drawing.Size(327, 39)
        Me.Panel2快速添加商品.TabIndex = 46
        '
        'Button1显示商品组合
        '
        Me.Button1显示商品组合.BackgroundImage = Global.norrivan.My.Resources.Resources.SanJiao1
        Me.Button1显示商品组合.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1显示商品组合.ForeColor = System.Drawing.Color.White
        Me.Button1显示商品组合.Image = Global.norrivan.My.Resources.Resources.SanJiao2
        Me.Button1显示商品组合.Location = New System.Drawing.Point(187, 15)
        Me.Button1显示商品组合.Name = "Button1显示商品组合"
        Me.Button1显示商品组合.Size = New System.Drawing.Size(24, 24)
        Me.Button1显示商品组合.TabIndex = 46
        Me.Button1显示商品组合.UseVisualStyleBackColor = True
        '
        'TextBox1读取商品组合
        '
        Me.TextBox1读取商品组合.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox1读取商品组合.Location = New System.Drawing.Point(88, 16)
        Me.TextBox1读取商品组合.Name = "TextBox1读取商品组合"
        Me.TextBox1读取商品组合.Size = New System.Drawing.Size(100, 21)
        Me.TextBox1读取商品组合.TabIndex = 42
        Me.TextBox1读取商品组合.Text = "不加载"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Cyan
        Me.Label15.Location = New System.Drawing.Point(79, 2)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(185, 12)
        Me.Label15.TabIndex = 44
        Me.Label15.Text = "单据自动填充商品、客户等信息。"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Cyan
        Me.Label14.Location = New System.Drawing.Point(6, 20)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(83, 12)
        Me.Label14.TabIndex = 41
        Me.Label14.Text = "快速模板加载:"
        '
        'Button1快速添加出入库商品ok
        '
        Me.Button1快速添加出入库商品ok.BackColor = System.Drawing.Color.Indigo
        Me.Button1快速添加出入库商品ok.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1快速添加出入库商品ok.ForeColor = System.Drawing.Color.White
        Me.Button1快速添加出入库商品ok.Location = New System.Drawing.Point(212, 15)
        Me.Button1快速添加出入库商品ok.Name = "Button1快速添加出入库商品ok"
        Me.Button1快速添加出入库商品ok.Size = New System.Drawing.Size(49, 23)
        Me.Button1快速添加出入库商品ok.TabIndex = 45
        Me.Button1快速添加出入库商品ok.Text = "确定"
        Me.Button1快速添加出入库商品ok.UseVisualStyleBackColor = False
        '
        'Button1读取商品组合管理
        '
        Me.Button1读取商品组合管理.BackColor = System.Drawing.Color.Blue
        Me.Button1读取商品组合管理.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1读取商品组合管理.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1读取商品组合管理.ForeColor = System.Drawing.Color.White
        Me.Button1读取商品组合管理.Location = New System.Drawing.Point(263, 15)
        Me.Button1读取商品组合管理.Name = "Button1读取商品组合管理"
        Me.Button1读取商品组合管理.Size = New System.Drawing.Size(40, 23)
        Me.Button1读取商品组合管理.TabIndex = 43
        Me.Button1读取商品组合管理.Text = "管理"
        Me.Button1读取商品组合管理.UseVisualStyleBackColor = False
        '
        'Buttonu关闭
        '
        Me.Buttonu关闭.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Buttonu关闭.BackgroundImage = Global.norrivan.My.Resources.Resources.canyu2
        Me.Buttonu关闭.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Buttonu关闭.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Buttonu关闭.Image = Global.norrivan.My.Resources.Resources.删除
        Me.Buttonu关闭.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Buttonu关闭.Location = New System.Drawing.Point(1129, 2)
        Me.Buttonu关闭.Name = "Buttonu关闭"
        Me.Buttonu关闭.Size = New System.Drawing.Size(75, 23)
        Me.Buttonu关闭.TabIndex = 40
        Me.Buttonu关闭.Text = "关闭"
        Me.Buttonu关闭.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel1.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel1商品统计)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel备注1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel备注2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel备注3)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel备注4)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel备注5)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel备注6)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(6, 459)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Padding = New System.Windows.Forms.Padding(3)
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(1208, 96)
        Me.FlowLayoutPanel1.TabIndex = 2
        '
        'Panel1商品统计
        '
        Me.Panel1商品统计.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1商品统计.Controls.Add(Me.Panel套数)
        Me.Panel1商品统计.Controls.Add(Me.TextBox1仓管员)
        Me.Panel1商品统计.Controls.Add(Me.Button仓管员管理)
        Me.Panel1商品统计.Controls.Add(Me.TextBox1进出人)
        Me.Panel1商品统计.Controls.Add(Me.Button领料人管理)
        Me.Panel1商品统计.Controls.Add(Me.ComboBox付款状态)
        Me.Panel1商品统计.Controls.Add(Me.Label13)
        Me.Panel1商品统计.Controls.Add(Me.Panel1扫描枪)
        Me.Panel1商品统计.Controls.Add(Me.Label8)
        Me.Panel1商品统计.Controls.Add(Me.TextBox1数量)
        Me.Panel1商品统计.Controls.Add(Me.TextBox1总额)
        Me.Panel1商品统计.Controls.Add(Me.Label11进出人)
        Me.Panel1商品统计.Controls.Add(Me.Label7)
        Me.Panel1商品统计.Controls.Add(Me.TextBox1备注)
        Me.Panel1商品统计.Controls.Add(Me.Label4)
        Me.Panel1商品统计.Controls.Add(Me.Label3)
        Me.Panel1商品统计.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Panel1商品统计.Location = New System.Drawing.Point(6, 6)
        Me.Panel1商品统计.Name = "Panel1商品统计"
        Me.Panel1商品统计.Size = New System.Drawing.Size(1196, 28)
        Me.Panel1商品统计.TabIndex = 4
        '
        'Panel套数
        '
        Me.Panel套数.Controls.Add(Me.PictureBox1套数据说明)
        Me.Panel套数.Controls.Add(Me.TextBox1套数)
        Me.Panel套数.Controls.Add(Me.Label19)
        Me.Panel套数.Location = New System.Drawing.Point(484, 1)
        Me.Panel套数.Name = "Panel套数"
        Me.Panel套数.Size = New System.Drawing.Size(99, 23)
        Me.Panel套数.TabIndex = 2
        '
        'PictureBox1套数据说明
        '
        Me.PictureBox1套数据说明.Image = Global.norrivan.My.Resources.Resources.Information2
        Me.PictureBox1套数据说明.Location = New System.Drawing.Point(81, 5)
        Me.PictureBox1套数据说明.Name = "PictureBox1套数据说明"
        Me.PictureBox1套数据说明.Size = New System.Drawing.Size(12, 12)
        Me.PictureBox1套数据说明.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1套数据说明.TabIndex = 2
        Me.PictureBox1套数据说明.TabStop = False
        '
        'TextBox1套数
        '
        Me.TextBox1套数.Location = New System.Drawing.Point(38, 1)
        Me.TextBox1套数.Name = "TextBox1套数"
        Me.TextBox1套数.Size = New System.Drawing.Size(41, 21)
        Me.TextBox1套数.TabIndex = 1
        Me.TextBox1套数.Text = "1"
        Me.ToolTip1.SetToolTip(Me.TextBox1套数, "区分开箱数量,可以不填或填1")
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(3, 5)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 12)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "总套:"
        '
        'TextBox1仓管员
        '
        Me.TextBox1仓管员.FormattingEnabled = True
        Me.TextBox1仓管员.Location = New System.Drawing.Point(929, 4)
        Me.TextBox1仓管员.Name = "TextBox1仓管员"
        Me.TextBox1仓管员.Size = New System.Drawing.Size(62, 20)
        Me.TextBox1仓管员.TabIndex = 3
        '
        'Button仓管员管理
        '
        Me.Button仓管员管理.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button仓管员管理.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button仓管员管理.ForeColor = System.Drawing.Color.White
        Me.Button仓管员管理.Location = New System.Drawing.Point(992, 3)
        Me.Button仓管员管理.Name = "Button仓管员管理"
        Me.Button仓管员管理.Size = New System.Drawing.Size(25, 23)
        Me.Button仓管员管理.TabIndex = 32
        Me.Button仓管员管理.Text = "<"
        Me.Button仓管员管理.UseVisualStyleBackColor = False
        '
        'TextBox1进出人
        '
        Me.TextBox1进出人.FormattingEnabled = True
        Me.TextBox1进出人.Location = New System.Drawing.Point(792, 3)
        Me.TextBox1进出人.Name = "TextBox1进出人"
        Me.TextBox1进出人.Size = New System.Drawing.Size(67, 20)
        Me.TextBox1进出人.TabIndex = 32
        '
        'Button领料人管理
        '
        Me.Button领料人管理.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button领料人管理.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button领料人管理.ForeColor = System.Drawing.Color.White
        Me.Button领料人管理.Location = New System.Drawing.Point(860, 3)
        Me.Button领料人管理.Name = "Button领料人管理"
        Me.Button领料人管理.Size = New System.Drawing.Size(25, 23)
        Me.Button领料人管理.TabIndex = 31
        Me.Button领料人管理.Text = "<"
        Me.Button领料人管理.UseVisualStyleBackColor = False
        '
        'ComboBox付款状态
        '
        Me.ComboBox付款状态.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox付款状态.FormattingEnabled = True
        Me.ComboBox付款状态.Items.AddRange(New Object() {"", "已付款"})
        Me.ComboBox付款状态.Location = New System.Drawing.Point(290, 4)
        Me.ComboBox付款状态.Name = "ComboBox付款状态"
        Me.ComboBox付款状态.Size = New System.Drawing.Size(80, 20)
        Me.ComboBox付款状态.TabIndex = 30
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(233, 8)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(59, 12)
        Me.Label13.TabIndex = 29
        Me.Label13.Text = "付款状态:"
        '
        'Panel1扫描枪
        '
        Me.Panel1扫描枪.Controls.Add(Me.TextBox1扫描枪条码)
        Me.Panel1扫描枪.Controls.Add(Me.Label11)
        Me.Panel1扫描枪.Location = New System.Drawing.Point(3, 1)
        Me.Panel1扫描枪.Name = "Panel1扫描枪"
        Me.Panel1扫描枪.Size = New System.Drawing.Size(230, 27)
        Me.Panel1扫描枪.TabIndex = 6
        Me.Panel1扫描枪.Visible = False
        '
        'TextBox1扫描枪条码
        '
        Me.TextBox1扫描枪条码.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox1扫描枪条码.Location = New System.Drawing.Point(56, 0)
        Me.TextBox1扫描枪条码.Name = "TextBox1扫描枪条码"
        Me.TextBox1扫描枪条码.Size = New System.Drawing.Size(171, 26)
        Me.TextBox1扫描枪条码.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Brown
        Me.Label11.Location = New System.Drawing.Point(-3, 7)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 12)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "扫描枪条码:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(376, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 12)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "数量:"
        '
        'TextBox1数量
        '
        Me.TextBox1数量.Location = New System.Drawing.Point(413, 2)
        Me.TextBox1数量.Name = "TextBox1数量"
        Me.TextBox1数量.ReadOnly = True
        Me.TextBox1数量.Size = New System.Drawing.Size(65, 21)
        Me.TextBox1数量.TabIndex = 2
        '
        'TextBox1总额
        '
        Me.TextBox1总额.Location = New System.Drawing.Point(647, 2)
        Me.TextBox1总额.Name = "TextBox1总额"
        Me.TextBox1总额.ReadOnly = True
        Me.TextBox1总额.Size = New System.Drawing.Size(92, 21)
        Me.TextBox1总额.TabIndex = 1
        Me.TextBox1总额.Text = "0"
        '
        'Label11进出人
        '
        Me.Label11进出人.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11进出人.AutoSize = True
        Me.Label11进出人.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label11进出人.Location = New System.Drawing.Point(745, 7)
        Me.Label11进出人.Name = "Label11进出人"
        Me.Label11进出人.Size = New System.Drawing.Size(47, 12)
        Me.Label11进出人.TabIndex = 27
        Me.Label11进出人.Text = "进出人:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(601, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "合计额:"
        '
        'TextBox1备注
        '
        Me.TextBox1备注.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox1备注.Location = New System.Drawing.Point(1051, 3)
        Me.TextBox1备注.Name = "TextBox1备注"
        Me.TextBox1备注.Size = New System.Drawing.Size(109, 21)
        Me.TextBox1备注.TabIndex = 21
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label4.Location = New System.Drawing.Point(1016, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 12)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "备注:"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label3.Location = New System.Drawing.Point(886, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 12)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "仓管员:"
        '
        'Panel备注1
        '
        Me.Panel备注1.AutoSize = True
        Me.Panel备注1.Controls.Add(Me.TextBox1备注1)
        Me.Panel备注1.Controls.Add(Me.Label1备注1)
        Me.Panel备注1.Location = New System.Drawing.Point(3, 37)
        Me.Panel备注1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel备注1.Name = "Panel备注1"
        Me.Panel备注1.Size = New System.Drawing.Size(201, 25)
        Me.Panel备注1.TabIndex = 32
        '
        'TextBox1备注1
        '
        Me.TextBox1备注1.Location = New System.Drawing.Point(77, 1)
        Me.TextBox1备注1.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox1备注1.Name = "TextBox1备注1"
        Me.TextBox1备注1.Size = New System.Drawing.Size(123, 21)
        Me.TextBox1备注1.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.TextBox1备注1, "重复备注将以本备注为准")
        '
        'Label1备注1
        '
        Me.Label1备注1.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1备注1.Location = New System.Drawing.Point(8, 1)
        Me.Label1备注1.Name = "Label1备注1"
        Me.Label1备注1.Size = New System.Drawing.Size(63, 24)
        Me.Label1备注1.TabIndex = 0
        Me.Label1备注1.Text = "备注1:"
        Me.Label1备注1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel备注2
        '
        Me.Panel备注2.AutoSize = True
        Me.Panel备注2.Controls.Add(Me.TextBox1备注2)
        Me.Panel备注2.Controls.Add(Me.Label1备注2)
        Me.Panel备注2.Location = New System.Drawing.Point(204, 37)
        Me.Panel备注2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel备注2.Name = "Panel备注2"
        Me.Panel备注2.Size = New System.Drawing.Size(200, 26)
        Me.Panel备注2.TabIndex = 34
        '
        'TextBox1备注2
        '
        Me.TextBox1备注2.Location = New System.Drawing.Point(79, 3)
        Me.TextBox1备注2.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox1备注2.Name = "TextBox1备注2"
        Me.TextBox1备注2.Size = New System.Drawing.Size(120, 21)
        Me.TextBox1备注2.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.TextBox1备注2, "重复备注将以本备注为准")
        '
        'Label1备注2
        '
        Me.Label1备注2.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1备注2.Location = New System.Drawing.Point(12, 2)
        Me.Label1备注2.Name = "Label1备注2"
        Me.Label1备注2.Size = New System.Drawing.Size(63, 24)
        Me.Label1备注2.TabIndex = 2
        Me.Label1备注2.Text = "备注2:"
        Me.Label1备注2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel备注3
        '
        Me.Panel备注3.AutoSize = True
        Me.Panel备注3.Controls.Add(Me.TextBox1备注3)
        Me.Panel备注3.Controls.Add(Me.Label1备注3)
        Me.Panel备注3.Location = New System.Drawing.Point(404, 37)
        Me.Panel备注3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel备注3.Name = "Panel备注3"
        Me.Panel备注3.Size = New System.Drawing.Size(200, 26)
        Me.Panel备注3.TabIndex = 35
        '
        'TextBox1备注3
        '
        Me.TextBox1备注3.Location = New System.Drawing.Point(79, 1)
        Me.TextBox1备注3.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox1备注3.Name = "TextBox1备注3"
        Me.TextBox1备注3.Size = New System.Drawing.Size(120, 21)
        Me.TextBox1备注3.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.TextBox1备注3, "重复备注将以本备注为准")
        '
        'Label1备注3
        '
        Me.Label1备注3.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1备注3.Location = New System.Drawing.Point(10, 2)
        Me.Label1备注3.Name = "Label1备注3"
        Me.Label1备注3.Size = New System.Drawing.Size(63, 24)
        Me.Label1备注3.TabIndex = 4
        Me.Label1备注3.Text = "备注3:"
        Me.Label1备注3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel备注4
        '
        Me.Panel备注4.AutoSize = True
        Me.Panel备注4.Controls.Add(Me.TextBox1备注4)
        Me.Panel备注4.Controls.Add(Me.Label1备注4)
        Me.Panel备注4.Location = New System.Drawing.Point(604, 37)
        Me.Panel备注4.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel备注4.Name = "Panel备注4"
        Me.Panel备注4.Size = New System.Drawing.Size(200, 24)
        Me.Panel备注4.TabIndex = 36
        '
        'TextBox1备注4
        '
        Me.TextBox1备注4.Location = New System.Drawing.Point(79, 1)
        Me.TextBox1备注4.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox1备注4.Name = "TextBox1备注4"
        Me.TextBox1备注4.Size = New System.Drawing.Size(120, 21)
        Me.TextBox1备注4.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.TextBox1备注4, "重复备注将以本备注为准")
        '
        'Label1备注4
        '
        Me.Label1备注4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1备注4.Location = New System.Drawing.Point(10, 0)
        Me.Label1备注4.Name = "Label1备注4"
        Me.Label1备注4.Size = New System.Drawing.Size(63, 24)
        Me.Label1备注4.TabIndex = 6
        Me.Label1备注4.Text = "备注4:"
        Me.Label1备注4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel备注5
        '
        Me.Panel备注5.AutoSize = True
        Me.Panel备注5.Controls.Add(Me.TextBox1备注5)
        Me.Panel备注5.Controls.Add(Me.Label1备注5)
        Me.Panel备注5.Location = New System.Drawing.Point(804, 37)
        Me.Panel备注5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel备注5.Name = "Panel备注5"
        Me.Panel备注5.Size = New System.Drawing.Size(200, 23)
        Me.Panel备注5.TabIndex = 37
        '
        'TextBox1备注5
        '
        Me.TextBox1备注5.Location = New System.Drawing.Point(79, 1)
        Me.TextBox1备注5.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox1备注5.Name = "TextBox1备注5"
        Me.TextBox1备注5.Size = New System.Drawing.Size(120, 21)
        Me.TextBox1备注5.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.TextBox1备注5, "重复备注将以本备注为准")
        '
        'Label1备注5
        '
        Me.Label1备注5.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1备注5.Location = New System.Drawing.Point(10, -2)
        Me.Label1备注5.Name = "Label1备注5"
        Me.Label1备注5.Size = New System.Drawing.Size(63, 24)
        Me.Label1备注5.TabIndex = 8
        Me.Label1备注5.Text = "备注5:"
        Me.Label1备注5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel备注6
        '
        Me.Panel备注6.AutoSize = True
        Me.Panel备注6.Controls.Add(Me.TextBox1备注6)
        Me.Panel备注6.Controls.Add(Me.Label1备注6)
        Me.Panel备注6.Location = New System.Drawing.Point(1004, 37)
        Me.Panel备注6.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel备注6.Name = "Panel备注6"
        Me.Panel备注6.Size = New System.Drawing.Size(200, 23)
        Me.Panel备注6.TabIndex = 38
        '
        'TextBox1备注6
        '
        Me.TextBox1备注6.Location = New System.Drawing.Point(79, 1)
        Me.TextBox1备注6.Margin = New System.Windows.Forms.Padding(1)
        Me.TextBox1备注6.Name = "TextBox1备注6"
        Me.TextBox1备注6.Size = New System.Drawing.Size(120, 21)
        Me.TextBox1备注6.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.TextBox1备注6, "重复备注将以本备注为准")
        '
        'Label1备注6
        '
        Me.Label1备注6.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label1备注6.Location = New System.Drawing.Point(10, -2)
        Me.Label1备注6.Name = "Label1备注6"
        Me.Label1备注6.Size = New System.Drawing.Size(63, 24)
        Me.Label1备注6.TabIndex = 10
        Me.Label1备注6.Text = "备注6:"
        Me.Label1备注6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button1添加客户供应商
        '
        Me.Button1添加客户供应商.BackgroundImage = Global.norrivan.My.Resources.Resources.canyu
        Me.Button1添加客户供应商.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1添加客户供应商.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1添加客户供应商.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1添加客户供应商.Location = New System.Drawing.Point(646, 74)
        Me.Button1添加客户供应商.Name = "Button1添加客户供应商"
        Me.Button1添加客户供应商.Size = New System.Drawing.Size(75, 23)
        Me.Button1添加客户供应商.TabIndex = 31
        Me.Button1添加客户供应商.Text = "等于客户"
        Me.Button1添加客户供应商.UseVisualStyleBackColor = True
        '
        'CheckBox1显示产品图片
        '
        Me.CheckBox1显示产品图片.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBox1显示产品图片.AutoSize = True
        Me.CheckBox1显示产品图片.ForeColor = System.Drawing.Color.Teal
        Me.CheckBox1显示产品图片.Location = New System.Drawing.Point(112, 564)
        Me.CheckBox1显示产品图片.Name = "CheckBox1显示产品图片"
        Me.CheckBox1显示产品图片.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox1显示产品图片.TabIndex = 30
        Me.CheckBox1显示产品图片.Text = "开启图片浏览"
        Me.CheckBox1显示产品图片.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Panel1.AutoSize = True
        Me.Panel1.Controls.Add(Me.Button1打印标签)
        Me.Panel1.Controls.Add(Me.Button1保存新增)
        Me.Panel1.Controls.Add(Me.Button1保存关闭)
        Me.Panel1.Controls.Add(Me.Button1打印)
        Me.Panel1.Controls.Add(Me.Panel快递单打印)
        Me.Panel1.Location = New System.Drawing.Point(287, 557)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(845, 51)
        Me.Panel1.TabIndex = 29
        '
        'Button1打印标签
        '
        Me.Button1打印标签.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1打印标签.BackgroundImage = Global.norrivan.My.Resources.Resources.YuanCornerAntiCopy
        Me.Button1打印标签.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1打印标签.Enabled = False
        Me.Button1打印标签.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1打印标签.ForeColor = System.Drawing.Color.Black
        Me.Button1打印标签.Image = Global.norrivan.My.Resources.Resources.Table
        Me.Button1打印标签.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1打印标签.Location = New System.Drawing.Point(330, 7)
        Me.Button1打印标签.Name = "Button1打印标签"
        Me.Button1打印标签.Size = New System.Drawing.Size(96, 39)
        Me.Button1打印标签.TabIndex = 33
        Me.Button1打印标签.Text = "数码标签"
        Me.Button1打印标签.UseVisualStyleBackColor = True
        '
        'Button1保存新增
        '
        Me.Button1保存新增.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1保存新增.BackgroundImage = Global.norrivan.My.Resources.Resources.YuanCornerAntiCopy
        Me.Button1保存新增.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1保存新增.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1保存新增.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1保存新增.Image = Global.norrivan.My.Resources.Resources._New2
        Me.Button1保存新增.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1保存新增.Location = New System.Drawing.Point(6, 7)
        Me.Button1保存新增.Name = "Button1保存新增"
        Me.Button1保存新增.Size = New System.Drawing.Size(106, 39)
        Me.Button1保存新增.TabIndex = 13
        Me.Button1保存新增.Text = "保存并新增"
        Me.Button1保存新增.UseVisualStyleBackColor = True
        '
        'Button1保存关闭
        '
        Me.Button1保存关闭.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1保存关闭.BackgroundImage = CType(resources.GetObject("Button1保存关闭.BackgroundImage"), System.Drawing.Image)
        Me.Button1保存关闭.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1保存关闭.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1保存关闭.ForeColor = System.Drawing.Color.Black
        Me.Button1保存关闭.Image = Global.norrivan.My.Resources.Resources.save
        Me.Button1保存关闭.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1保存关闭.Location = New System.Drawing.Point(114, 7)
        Me.Button1保存关闭.Name = "Button1保存关闭"
        Me.Button1保存关闭.Size = New System.Drawing.Size(106, 39)
        Me.Button1保存关闭.TabIndex = 14
        Me.Button1保存关闭.Text = "保存并关闭"
        Me.Button1保存关闭.UseVisualStyleBackColor = True
        '
        'Button1打印
        '
        Me.Button1打印.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1打印.BackgroundImage = Global.norrivan.My.Resources.Resources.canyu
        Me.Button1打印.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1打印.Enabled = False
        Me.Button1打印.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1打印.ForeColor = System.Drawing.Color.Black
        Me.Button1打印.Image = Global.norrivan.My.Resources.Resources.Table
        Me.Button1打印.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1打印.Location = New System.Drawing.Point(222, 7)
        Me.Button1打印.Name = "Button1打印"
        Me.Button1打印.Size = New System.Drawing.Size(106, 39)
        Me.Button1打印.TabIndex = 22
        Me.Button1打印.Text = "打印单据"
        Me.Button1打印.UseVisualStyleBackColor = True
        '
        'Panel快递单打印
        '
        Me.Panel快递单打印.Controls.Add(Me.Button下载模板)
        Me.Panel快递单打印.Controls.Add(Me.Button管理)
        Me.Panel快递单打印.Controls.Add(Me.ComboBox快递单打印_模板)
        Me.Panel快递单打印.Controls.Add(Me.Label12)
        Me.Panel快递单打印.Controls.Add(Me.Button快递单打印)
        Me.Panel快递单打印.Location = New System.Drawing.Point(426, 7)
        Me.Panel快递单打印.Name = "Panel快递单打印"
        Me.Panel快递单打印.Size = New System.Drawing.Size(412, 40)
        Me.Panel快递单打印.TabIndex = 32
        '
        'Button下载模板
        '
        Me.Button下载模板.BackgroundImage = Global.norrivan.My.Resources.Resources.canyu
        Me.Button下载模板.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button下载模板.Location = New System.Drawing.Point(334, 10)
        Me.Button下载模板.Name = "Button下载模板"
        Me.Button下载模板.Size = New System.Drawing.Size(75, 23)
        Me.Button下载模板.TabIndex = 35
        Me.Button下载模板.Text = "下载模板"
        Me.Button下载模板.UseVisualStyleBackColor = True
        '
        'Button管理
        '
        Me.Button管理.BackgroundImage = Global.norrivan.My.Resources.Resources.YuanCornerAntiCopy
        Me.Button管理.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button管理.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button管理.ForeColor = System.Drawing.Color.Red
        Me.Button管理.Location = New System.Drawing.Point(283, 10)
        Me.Button管理.Name = "Button管理"
        Me.Button管理.Size = New System.Drawing.Size(49, 23)
        Me.Button管理.TabIndex = 34
        Me.Button管理.Text = "管理"
        Me.Button管理.UseVisualStyleBackColor = True
        '
        'ComboBox快递单打印_模板
        '
        Me.ComboBox快递单打印_模板.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox快递单打印_模板.FormattingEnabled = True
        Me.ComboBox快递单打印_模板.Location = New System.Drawing.Point(114, 16)
        Me.ComboBox快递单打印_模板.Name = "ComboBox快递单打印_模板"
        Me.ComboBox快递单打印_模板.Size = New System.Drawing.Size(166, 20)
        Me.ComboBox快递单打印_模板.TabIndex = 33
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(113, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(71, 12)
        Me.Label12.TabIndex = 32
        Me.Label12.Text = "快递单模板:"
        '
        'Button快递单打印
        '
        Me.Button快递单打印.BackgroundImage = Global.norrivan.My.Resources.Resources.SanJiao1
        Me.Button快递单打印.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button快递单打印.Enabled = False
        Me.Button快递单打印.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button快递单打印.ForeColor = System.Drawing.Color.Black
        Me.Button快递单打印.Image = Global.norrivan.My.Resources.Resources.Printer
        Me.Button快递单打印.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button快递单打印.Location = New System.Drawing.Point(3, 1)
        Me.Button快递单打印.Name = "Button快递单打印"
        Me.Button快递单打印.Size = New System.Drawing.Size(106, 39)
        Me.Button快递单打印.TabIndex = 31
        Me.Button快递单打印.Text = "打印快递单"
        Me.Button快递单打印.UseVisualStyleBackColor = True
        '
        'TextBox1合同编号
        '
        Me.TextBox1合同编号.Location = New System.Drawing.Point(962, 75)
        Me.TextBox1合同编号.Name = "TextBox1合同编号"
        Me.TextBox1合同编号.Size = New System.Drawing.Size(79, 21)
        Me.TextBox1合同编号.TabIndex = 28
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(907, 79)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 12)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "合同编号:"
        '
        'CheckBox不减库存
        '
        Me.CheckBox不减库存.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBox不减库存.AutoSize = True
        Me.CheckBox不减库存.ForeColor = System.Drawing.Color.Red
        Me.CheckBox不减库存.Location = New System.Drawing.Point(130, 586)
        Me.CheckBox不减库存.Name = "CheckBox不减库存"
        Me.CheckBox不减库存.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox不减库存.TabIndex = 39
        Me.CheckBox不减库存.Text = "不减库存"
        Me.ToolTip1.SetToolTip(Me.CheckBox不减库存, "勾选后，产品的库存不变更!在项目管理中冲销对应的入库单即可恢复产品库存。")
        Me.CheckBox不减库存.UseVisualStyleBackColor = True
        Me.CheckBox不减库存.Visible = False
        '
        'Button1管理备注
        '
        Me.Button1管理备注.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Button1管理备注.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Button1管理备注.Location = New System.Drawing.Point(6, 561)
        Me.Button1管理备注.Name = "Button1管理备注"
        Me.Button1管理备注.Size = New System.Drawing.Size(96, 23)
        Me.Button1管理备注.TabIndex = 31
        Me.Button1管理备注.Text = "标签/备注管理"
        Me.Button1管理备注.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(722, 79)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 12)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "项目名称:"
        '
        'Label1标题
        '
        Me.Label1标题.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label1标题.AutoSize = True
        Me.Label1标题.Font = New System.Drawing.Font("宋体", 26.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1标题.ForeColor = System.Drawing.Color.White
        Me.Label1标题.Location = New System.Drawing.Point(544, 16)
        Me.Label1标题.Name = "Label1标题"
        Me.Label1标题.Size = New System.Drawing.Size(120, 35)
        Me.Label1标题.TabIndex = 0
        Me.Label1标题.Text = "入库单"
        '
        'Panel1DGV
        '
        Me.Panel1DGV.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1DGV.Controls.Add(Me.TextBox1上偏移)
        Me.Panel1DGV.Controls.Add(Me.TextBox1左偏移)
        Me.Panel1DGV.Controls.Add(Me.Panel1自动查询产品)
        Me.Panel1DGV.Controls.Add(Me.Label6)
        Me.Panel1DGV.Controls.Add(Me.Label5)
        Me.Panel1DGV.Controls.Add(Me.Panel1客户自动选择)
        Me.Panel1DGV.Controls.Add(Me.Label1选择产品提示)
        Me.Panel1DGV.Controls.Add(Me.PictureBox1打印)
        Me.Panel1DGV.Controls.Add(Me.WebBrowser1打印)
        Me.Panel1DGV.Controls.Add(Me.Label4dgv提示)
        Me.Panel1DGV.Controls.Add(Me.DataGridView1)
        Me.Panel1DGV.ForeColor = System.Drawing.Color.Black
        Me.Panel1DGV.Location = New System.Drawing.Point(14, 101)
        Me.Panel1DGV.Name = "Panel1DGV"
        Me.Panel1DGV.Size = New System.Drawing.Size(1182, 342)
        Me.Panel1DGV.TabIndex = 12
        '
        'TextBox1上偏移
        '
        Me.TextBox1上偏移.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox1上偏移.Location = New System.Drawing.Point(143, 280)
        Me.TextBox1上偏移.Name = "TextBox1上偏移"
        Me.TextBox1上偏移.Size = New System.Drawing.Size(39, 21)
        Me.TextBox1上偏移.TabIndex = 26
        Me.TextBox1上偏移.Text = "-100"
        Me.TextBox1上偏移.Visible = False
        '
        'TextBox1左偏移
        '
        Me.TextBox1左偏移.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox1左偏移.Location = New System.Drawing.Point(141, 257)
        Me.TextBox1左偏移.Name = "TextBox1左偏移"
        Me.TextBox1左偏移.Size = New System.Drawing.Size(41, 21)
        Me.TextBox1左偏移.TabIndex = 25
        Me.TextBox1左偏移.Text = "-100"
        Me.TextBox1左偏移.Visible = False
        '
        'Panel1自动查询产品
        '
        Me.Panel1自动查询产品.BackColor = System.Drawing.Color.White
        Me.Panel1自动查询产品.Controls.Add(Me.PictureBox1自动查询产品关闭)
        Me.Panel1自动查询产品.Controls.Add(Me.DataGridView1自动查询产品)
        Me.Panel1自动查询产品.Location = New System.Drawing.Point(116, 72)
        Me.Panel1自动查询产品.Name = "Panel1自动查询产品"
        Me.Panel1自动查询产品.Size = New System.Drawing.Size(535, 196)
        Me.Panel1自动查询产品.TabIndex = 7
        Me.Panel1自动查询产品.Visible = False
        '
        'PictureBox1自动查询产品关闭
        '
        Me.PictureBox1自动查询产品关闭.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1自动查询产品关闭.Image = Global.norrivan.My.Resources.Resources.Rbg
        Me.PictureBox1自动查询产品关闭.Location = New System.Drawing.Point(519, 4)
        Me.PictureBox1自动查询产品关闭.Name = "PictureBox1自动查询产品关闭"
        Me.PictureBox1自动查询产品关闭.Size = New System.Drawing.Size(13, 13)
        Me.PictureBox1自动查询产品关闭.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1自动查询产品关闭.TabIndex = 1
        Me.PictureBox1自动查询产品关闭.TabStop = False
        '
        'DataGridView1自动查询产品
        '
        Me.DataGridView1自动查询产品.AllowUserToAddRows = False
        Me.DataGridView1自动查询产品.AllowUserToDeleteRows = False
        Me.DataGridView1自动查询产品.AllowUserToResizeRows = False
        Me.DataGridView1自动查询产品.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1自动查询产品.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1自动查询产品.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1自动选择商品_序号, Me.Column1自动选择商品_图片, Me.Column1自动选择商品_商品名称, Me.Column1自动选择商品_规格, Me.Column1自动选择商品_分类, Me.Column1自动选择商品_商品id, Me.Column2成品图片})
        Me.DataGridView1自动查询产品.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1自动查询产品.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1自动查询产品.Name = "DataGridView1自动查询产品"
        Me.DataGridView1自动查询产品.ReadOnly = True
        Me.DataGridView1自动查询产品.RowHeadersVisible = False
        Me.DataGridView1自动查询产品.RowTemplate.Height = 23
        Me.DataGridView1自动查询产品.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1自动查询产品.Size = New System.Drawing.Size(535, 196)
        Me.DataGridView1自动查询产品.TabIndex = 0
        '
        'Column1自动选择商品_序号
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1自动选择商品_序号.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column1自动选择商品_序号.HeaderText = "序号"
        Me.Column1自动选择商品_序号.Name = "Column1自动选择商品_序号"
        Me.Column1自动选择商品_序号.ReadOnly = True
        Me.Column1自动选择商品_序号.Width = 40
        '
        'Column1自动选择商品_图片
        '
        Me.Column1自动选择商品_图片.HeaderText = "图片"
        Me.Column1自动选择商品_图片.Image = Global.norrivan.My.Resources.Resources.nopic
        Me.Column1自动选择商品_图片.Name = "快递单打印数量"
        Me.Column1自动选择商品_图片.ReadOnly = True
        Me.Column1自动选择商品_图片.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column1自动选择商品_图片.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column1自动选择商品_图片.Width = 60
        '
        'Column1自动选择商品_商品名称
        '
        Me.Column1自动选择商品_商品名称.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1自动选择商品_商品名称.HeaderText = "商品名称"
        Me.Column1自动选择商品_商品名称.Name = "Column1自动选择商品_商品名称"
        Me.Column1自动选择商品_商品名称.ReadOnly = True
        '
        'Column1自动选择商品_规格
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1自动选择商品_规格.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column1自动选择商品_规格.HeaderText = "规格"
        Me.Column1自动选择商品_规格.Name = "Column1自动选择商品_规格"
        Me.Column1自动选择商品_规格.ReadOnly = True
        Me.Column1自动选择商品_规格.Width = 80
        '
        'Column1自动选择商品_分类
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1自动选择商品_分类.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column1自动选择商品_分类.HeaderText = "分类"
        Me.Column1自动选择商品_分类.Name = "Column1自动选择商品_分类"
        Me.Column1自动选择商品_分类.ReadOnly = True
        Me.Column1自动选择商品_分类.Width = 80
        '
        'Column1自动选择商品_商品id
        '
        Me.Column1自动选择商品_商品id.HeaderText = "ID"
        Me.Column1自动选择商品_商品id.Name = "查询产品编号"
        Me.Column1自动选择商品_商品id.ReadOnly = True
        Me.Column1自动选择商品_商品id.Visible = False
        '
        'Column2成品图片
        '
        Me.Column2成品图片.HeaderText = "成品图片"
        Me.Column2成品图片.Name = "成品图片"
        Me.Column2成品图片.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.Column2成品图片.Visible = False
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label6.Location = New System.Drawing.Point(55, 281)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(83, 12)
        Me.Label6.TabIndex = 24
        Me.Label6.Text = "标签上偏移:"
        Me.Label6.Visible = False
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label5.Location = New System.Drawing.Point(55, 260)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 12)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "标签左偏移:"
        Me.Label5.Visible = False
        '
        'Panel1客户自动选择
        '
        Me.Panel1客户自动选择.BackColor = System.Drawing.Color.White
        Me.Panel1客户自动选择.Controls.Add(Me.PictureBox3)
        Me.Panel1客户自动选择.Controls.Add(Me.DataGridView1自动筛选客户)
        Me.Panel1客户自动选择.Location = New System.Drawing.Point(657, 72)
        Me.Panel1客户自动选择.Name = "Panel1客户自动选择"
        Me.Panel1客户自动选择.Size = New System.Drawing.Size(354, 196)
        Me.Panel1客户自动选择.TabIndex = 6
        Me.Panel1客户自动选择.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = Global.norrivan.My.Resources.Resources.Rbg
        Me.PictureBox3.Location = New System.Drawing.Point(338, 4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(13, 13)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 2
        Me.PictureBox3.TabStop = False
        '
        'DataGridView1自动筛选客户
        '
        Me.DataGridView1自动筛选客户.AllowUserToAddRows = False
        Me.DataGridView1自动筛选客户.AllowUserToDeleteRows = False
        Me.DataGridView1自动筛选客户.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1自动筛选客户.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1自动筛选客户.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1自动选择_序号, Me.Column1自动选择_客户名称, Me.Column1自动选择_ID})
        Me.DataGridView1自动筛选客户.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1自动筛选客户.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1自动筛选客户.Name = "DataGridView1自动筛选客户"
        Me.DataGridView1自动筛选客户.ReadOnly = True
        Me.DataGridView1自动筛选客户.RowHeadersVisible = False
        Me.DataGridView1自动筛选客户.RowTemplate.Height = 23
        Me.DataGridView1自动筛选客户.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1自动筛选客户.Size = New System.Drawing.Size(354, 196)
        Me.DataGridView1自动筛选客户.TabIndex = 0
        '
        'Column1自动选择_序号
        '
        Me.Column1自动选择_序号.HeaderText = "序号"
        Me.Column1自动选择_序号.Name = "Column1自动选择_序号"
        Me.Column1自动选择_序号.ReadOnly = True
        Me.Column1自动选择_序号.Width = 40
        '
        'Column1自动选择_客户名称
        '
        Me.Column1自动选择_客户名称.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1自动选择_客户名称.HeaderText = "客户信息"
        Me.Column1自动选择_客户名称.Name = "客户名称"
        Me.Column1自动选择_客户名称.ReadOnly = True
        '
        'Column1自动选择_ID
        '
        Me.Column1自动选择_ID.HeaderText = "ID"
        Me.Column1自动选择_ID.Name = "Column1自动选择_ID"
        Me.Column1自动选择_ID.ReadOnly = True
        Me.Column1自动选择_ID.Visible = False
        '
        'Label1选择产品提示
        '
        Me.Label1选择产品提示.AutoSize = True
        Me.Label1选择产品提示.Location = New System.Drawing.Point(225, 28)
        Me.Label1选择产品提示.Name = "Label1选择产品提示"
        Me.Label1选择产品提示.Size = New System.Drawing.Size(41, 12)
        Me.Label1选择产品提示.TabIndex = 5
        Me.Label1选择产品提示.Text = "Label9"
        Me.Label1选择产品提示.Visible = False
        '
        'PictureBox1打印
        '
        Me.PictureBox1打印.Location = New System.Drawing.Point(11, 95)
        Me.PictureBox1打印.Name = "PictureBox1打印"
        Me.PictureBox1打印.Size = New System.Drawing.Size(112, 32)
        Me.PictureBox1打印.TabIndex = 3
        Me.PictureBox1打印.TabStop = False
        Me.PictureBox1打印.Visible = False
        '
        'WebBrowser1打印
        '
        Me.WebBrowser1打印.Location = New System.Drawing.Point(11, 58)
        Me.WebBrowser1打印.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1打印.Name = "WebBrowser1打印"
        Me.WebBrowser1打印.ScriptErrorsSuppressed = True
        Me.WebBrowser1打印.ScrollBarsEnabled = False
        Me.WebBrowser1打印.Size = New System.Drawing.Size(112, 31)
        Me.WebBrowser1打印.TabIndex = 2
        Me.WebBrowser1打印.Visible = False
        '
        'Label4dgv提示
        '
        Me.Label4dgv提示.AutoSize = True
        Me.Label4dgv提示.Location = New System.Drawing.Point(177, 6)
        Me.Label4dgv提示.Name = "Label4dgv提示"
        Me.Label4dgv提示.Size = New System.Drawing.Size(0, 12)
        Me.Label4dgv提示.TabIndex = 1
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AllowUserToResizeRows = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.AliceBlue
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1商品编码, Me.Column1商品图片, Me.Column1商品名称, Me.Column2商品信息, Me.Column2产品名称, Me.Column1规格, Me.Column1单位, Me.Column1数量, Me.Column1单价, Me.Column1金额, Me.Column1备注, Me.Column1商品id, Me.Column1库存, Me.Column1库存2, Me.Column1pcid, Me.Column1助记码, Me.Column1条码, Me.Column1入库价, Me.Column1出库价, Me.Column1自定义1, Me.Column1自定义2, Me.Column1自定义3, Me.Column1自定义4, Me.Column1自定义5, Me.Column1自定义6, Me.Column1订单产品id, Me.Column2售价, Me.Column2产品编号, Me.Column2品牌, Me.Column2规格, Me.Column2列扫描次数, Me.Column2列数量, Me.Column2列数量1, Me.Column2列小计, Me.Column2列图片, Me.Column2列产品图片, Me.Column2列添加时间, Me.Column2列生产批号, Me.Column2列规格_2, Me.Column2列单价, Me.Column2标记, Me.Column2列物资编码, Me.Column2列图片文件, Me.Column2列库存数量, Me.Column2列零售价, Me.Column2列库位, Me.Column2简称, Me.Column2产品型号, Me.Column2客户名称, Me.Column2类别, Me.Column2仓位, Me.Column2柜子, Me.Column2楼层, Me.Column2仓库, Me.Column2供应商名称, Me.Column2运费, Me.Column2图片, Me.Column2零售价, Me.Column2产品编号字符串, Me.Column2备注模板, Me.Column2产品ID, Me.Column2列0, Me.Column2列1, Me.Column2列2, Me.Column2列3, Me.Column2列4, Me.Column2列5, Me.Column2列6, Me.Column2列7, Me.Column2列8, Me.Column2列9, Me.Column2列10, Me.Column2列11, Me.Column2列13, Me.Column2列16, Me.Column2列17, Me.Column2列18, Me.Column2商品编号, Me.Column2小计, Me.Column2单号, Me.Column2国条码, Me.Column2自定义编号, Me.Column2市场价格, Me.Column2最低售价, Me.Column2会员价, Me.Column2批发价, Me.Column2成本单价, Me.Column2所属供应商, Me.Column2所属类别, Me.Column2二级类别, Me.Column2图片_, Me.Column2单价, Me.Column2仓库编号_, Me.Column2所属仓库, Me.Column2类别编号, Me.Column2y24原kc, Me.Column2y1库位, Me.Column2y7YYY6, Me.Column2y1单, Me.Column2y7七e8, Me.Column2xje但总额, Me.Column2y846, Me.Column2y3济1, Me.Column2件数, Me.Column2颜色, Me.Column2位置, Me.Column2换算率, Me.Column2生产日期, Me.Column2有效日期, Me.Column2退货ID, Me.Column2ID})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Name = "DataGridView1"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 100
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(1182, 342)
        Me.DataGridView1.TabIndex = 0
        '
        'Column1商品编码
        '
        Me.Column1商品编码.HeaderText = "商品编码"
        Me.Column1商品编码.Name = "编号"
        Me.Column1商品编码.Width = 70
        '
        'Column1商品图片
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.NullValue = CType(resources.GetObject("DataGridViewCellStyle7.NullValue"), Object)
        Me.Column1商品图片.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column1商品图片.HeaderText = "图片"
        Me.Column1商品图片.Image = Global.norrivan.My.Resources.Resources.nopic
        Me.Column1商品图片.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Stretch
        Me.Column1商品图片.Name = "快递单打印"
        Me.Column1商品图片.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column1商品图片.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Column1商品名称
        '
        Me.Column1商品名称.HeaderText = "商品名称"
        Me.Column1商品名称.MinimumWidth = 150
        Me.Column1商品名称.Name = "商品名称"
        Me.Column1商品名称.Width = 200
        '
        'Column1规格
        '
        Me.Column1规格.HeaderText = "规格"
        Me.Column1规格.MinimumWidth = 70
        Me.Column1规格.Name = "规格1"
        Me.Column1规格.Width = 70
        '
        'Column1单位
        '
        Me.Column1单位.HeaderText = "单位"
        Me.Column1单位.MinimumWidth = 50
        Me.Column1单位.Name = "单位"
        Me.Column1单位.Width = 50
        '
        'Column1数量
        '
        Me.Column1数量.HeaderText = "数量"
        Me.Column1数量.MinimumWidth = 60
        Me.Column1数量.Name = "数量"
        Me.Column1数量.Width = 60
        '
        'Column1单价
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle8.Format = "F2"
        DataGridViewCellStyle8.NullValue = "0"
        Me.Column1单价.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column1单价.HeaderText = "单价"
        Me.Column1单价.MinimumWidth = 50
        Me.Column1单价.Name = "价格"
        '
        'Column1金额
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle9.Format = "F2"
        DataGridViewCellStyle9.NullValue = "0"
        Me.Column1金额.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column1金额.HeaderText = "金额"
        Me.Column1金额.MinimumWidth = 80
        Me.Column1金额.Name = "金额"
        Me.Column1金额.Width = 120
        '
        'Column1备注
        '
        Me.Column1备注.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1备注.HeaderText = "备注"
        Me.Column1备注.MinimumWidth = 80
        Me.Column1备注.Name = "备注"
        '
        'Column1商品id
        '
        Me.Column1商品id.HeaderText = "商品id"
        Me.Column1商品id.Name = "商品ID"
        Me.Column1商品id.Visible = False
        '
        'Column1库存
        '
        Me.Column1库存.HeaderText = "库存"
        Me.Column1库存.Name = "Column1库存"
        Me.Column1库存.Visible = False
        '
        'Column1库存2
        '
        Me.Column1库存2.HeaderText = "库存2"
        Me.Column1库存2.Name = "Column1库存2"
        Me.Column1库存2.Visible = False
        '
        'Column1pcid
        '
        Me.Column1pcid.HeaderText = "pcid"
        Me.Column1pcid.Name = "Column1pcid"
        Me.Column1pcid.Visible = False
        '
        'Column1助记码
        '
        Me.Column1助记码.HeaderText = "助记码"
        Me.Column1助记码.Name = "Column1助记码"
        '
        'Column1条码
        '
        Me.Column1条码.HeaderText = "条码"
        Me.Column1条码.Name = "条码"
        '
        'Column1入库价
        '
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Column1入库价.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column1入库价.HeaderText = "入库价"
        Me.Column1入库价.Name = "Column1入库价"
        Me.Column1入库价.Visible = False
        '
        'Column1出库价
        '
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Column1出库价.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column1出库价.HeaderText = "出库价"
        Me.Column1出库价.Name = "Column1出库价"
        Me.Column1出库价.Visible = False
        '
        'Column1自定义1
        '
        Me.Column1自定义1.HeaderText = "自定义1"
        Me.Column1自定义1.Name = "备注1"
        '
        'Column1自定义2
        '
        Me.Column1自定义2.HeaderText = "自定义2"
        Me.Column1自定义2.Name = "备注2"
        '
        'Column1自定义3
        '
        Me.Column1自定义3.HeaderText = "自定义3"
        Me.Column1自定义3.Name = "备注3"
        '
        'Column1自定义4
        '
        Me.Column1自定义4.HeaderText = "自定义4"
        Me.Column1自定义4.Name = "备注4"
        '
        'Column1自定义5
        '
        Me.Column1自定义5.HeaderText = "自定义5"
        Me.Column1自定义5.Name = "备注5"
        '
        'Column1自定义6
        '
        Me.Column1自定义6.HeaderText = "自定义6"
        Me.Column1自定义6.Name = "备注6"
        '
        'Column1订单产品id
        '
        Me.Column1订单产品id.HeaderText = "订单产品id"
        Me.Column1订单产品id.Name = "子表ID"
        Me.Column1订单产品id.Visible = False
        '
        'Column2商品信息
        '
        Me.Column2商品信息.HeaderText = "商品信息"
        Me.Column2商品信息.Name = "商品信息"
        Me.Column2商品信息.ReadOnly = True
        '
        'Column2售价
        '
        Me.Column2售价.HeaderText = "售价"
        Me.Column2售价.Name = "售价"
        Me.Column2售价.Visible = False
        '
        'Column2产品编号
        '
        Me.Column2产品编号.HeaderText = "产品编号"
        Me.Column2产品编号.Name = "产品编号"
        Me.Column2产品编号.Visible = False
        '
        'Column2产品名称
        '
        Me.Column2产品名称.HeaderText = "产品名称"
        Me.Column2产品名称.Name = "产品名称"
        '
        'Column2品牌
        '
        Me.Column2品牌.HeaderText = "品牌"
        Me.Column2品牌.Name = "品牌"
        Me.Column2品牌.Visible = False
        '
        'Column2规格
        '
        Me.Column2规格.HeaderText = "规格"
        Me.Column2规格.Name = "规格"
        Me.Column2规格.Visible = False
        '
        'Column2列扫描次数
        '
        Me.Column2列扫描次数.HeaderText = "列扫描次数"
        Me.Column2列扫描次数.Name = "列扫描次数"
        Me.Column2列扫描次数.Visible = False
        '
        'Column2列数量
        '
        Me.Column2列数量.HeaderText = "列数量"
        Me.Column2列数量.Name = "列数量"
        Me.Column2列数量.Visible = False
        '
        'Column2列数量1
        '
        Me.Column2列数量1.HeaderText = "列数量1"
        Me.Column2列数量1.Name = "列数量1"
        Me.Column2列数量1.Visible = False
        '
        'Column2列小计
        '
        Me.Column2列小计.HeaderText = "列小计"
        Me.Column2列小计.Name = "列小计"
        Me.Column2列小计.Visible = False
        '
        'Column2列图片
        '
        Me.Column2列图片.HeaderText = "列图片"
        Me.Column2列图片.Name = "列图片"
        Me.Column2列图片.Visible = False
        '
        'Column2列产品图片
        '
        Me.Column2列产品图片.HeaderText = "列产品图片"
        Me.Column2列产品图片.Name = "列产品图片"
        Me.Column2列产品图片.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.Column2列产品图片.Visible = False
        '
        'Column2列添加时间
        '
        Me.Column2列添加时间.HeaderText = "列添加时间"
        Me.Column2列添加时间.Name = "列添加时间"
        Me.Column2列添加时间.Visible = False
        '
        'Column2列生产批号
        '
        Me.Column2列生产批号.HeaderText = "列生产批号"
        Me.Column2列生产批号.Name = "列生产批号"
        Me.Column2列生产批号.Visible = False
        '
        'Column2列规格_2
        '
        Me.Column2列规格_2.HeaderText = "列规格_2"
        Me.Column2列规格_2.Name = "列规格_2"
        Me.Column2列规格_2.Visible = False
        '
        'Column2列单价
        '
        Me.Column2列单价.HeaderText = "列单价"
        Me.Column2列单价.Name = "列单价"
        Me.Column2列单价.Visible = False
        '
        'Column2标记
        '
        Me.Column2标记.HeaderText = "标记"
        Me.Column2标记.Name = "标记"
        Me.Column2标记.Visible = False
        '
        'Column2列物资编码
        '
        Me.Column2列物资编码.HeaderText = "列物资编码"
        Me.Column2列物资编码.Name = "列物资编码"
        Me.Column2列物资编码.Visible = False
        '
        'Column2列图片文件
        '
        Me.Column2列图片文件.HeaderText = "列图片文件"
        Me.Column2列图片文件.Name = "列图片文件"
        Me.Column2列图片文件.Visible = False
        '
        'Column2列库存数量
        '
        Me.Column2列库存数量.HeaderText = "列库存数量"
        Me.Column2列库存数量.Name = "列库存数量"
        Me.Column2列库存数量.Visible = False
        '
        'Column2列零售价
        '
        Me.Column2列零售价.HeaderText = "列零售价"
        Me.Column2列零售价.Name = "列零售价"
        Me.Column2列零售价.Visible = False
        '
        'Column2列库位
        '
        Me.Column2列库位.HeaderText = "列库位"
        Me.Column2列库位.Name = "列库位"
        Me.Column2列库位.Visible = False
        '
        'Column2简称
        '
        Me.Column2简称.HeaderText = "简称"
        Me.Column2简称.Name = "简称"
        Me.Column2简称.Visible = False
        '
        'Column2产品型号
        '
        Me.Column2产品型号.HeaderText = "产品型号"
        Me.Column2产品型号.Name = "产品型号"
        Me.Column2产品型号.Visible = False
        '
        'Column2客户名称
        '
        Me.Column2客户名称.HeaderText = "客户名称"
        Me.Column2客户名称.Name = "客户名称"
        Me.Column2客户名称.Visible = False
        '
        'Column2类别
        '
        Me.Column2类别.HeaderText = "类别"
        Me.Column2类别.Name = "类别"
        Me.Column2类别.Visible = False
        '
        'Column2仓位
        '
        Me.Column2仓位.HeaderText = "仓位"
        Me.Column2仓位.Name = "仓位"
        Me.Column2仓位.Visible = False
        '
        'Column2柜子
        '
        Me.Column2柜子.HeaderText = "柜子"
        Me.Column2柜子.Name = "柜子"
        Me.Column2柜子.Visible = False
        '
        'Column2楼层
        '
        Me.Column2楼层.HeaderText = "楼层"
        Me.Column2楼层.Name = "楼层"
        Me.Column2楼层.Visible = False
        '
        'Column2仓库
        '
        Me.Column2仓库.HeaderText = "仓库"
        Me.Column2仓库.Name = "仓库"
        Me.Column2仓库.Visible = False
        '
        'Column2供应商名称
        '
        Me.Column2供应商名称.HeaderText = "供应商名称"
        Me.Column2供应商名称.Name = "供应商名称"
        Me.Column2供应商名称.Visible = False
        '
        'Column2运费
        '
        Me.Column2运费.HeaderText = "运费"
        Me.Column2运费.Name = "运费"
        Me.Column2运费.Visible = False
        '
        'Column2图片
        '
        Me.Column2图片.HeaderText = "图片"
        Me.Column2图片.Name = "图片"
        Me.Column2图片.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.Column2图片.Visible = False
        '
        'Column2零售价
        '
        Me.Column2零售价.HeaderText = "零售价"
        Me.Column2零售价.Name = "零售价"
        Me.Column2零售价.Visible = False
        '
        'Column2产品编号字符串
        '
        Me.Column2产品编号字符串.HeaderText = "产品编号字符串"
        Me.Column2产品编号字符串.Name = "产品编号字符串"
        Me.Column2产品编号字符串.Visible = False
        '
        'Column2备注模板
        '
        Me.Column2备注模板.HeaderText = "备注模板"
        Me.Column2备注模板.Name = "备注模板"
        Me.Column2备注模板.Visible = False
        '
        'Column2产品ID
        '
        Me.Column2产品ID.HeaderText = "产品ID"
        Me.Column2产品ID.Name = "产品ID"
        Me.Column2产品ID.Visible = False
        '
        'Column2列0
        '
        Me.Column2列0.HeaderText = "列0"
        Me.Column2列0.Name = "列0"
        Me.Column2列0.Visible = False
        '
        'Column2列1
        '
        Me.Column2列1.HeaderText = "列1"
        Me.Column2列1.Name = "列1"
        Me.Column2列1.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.Column2列1.Visible = False
        '
        'Column2列2
        '
        Me.Column2列2.HeaderText = "列2"
        Me.Column2列2.Name = "列2"
        Me.Column2列2.Visible = False
        '
        'Column2列3
        '
        Me.Column2列3.HeaderText = "列3"
        Me.Column2列3.Name = "列3"
        Me.Column2列3.Visible = False
        '
        'Column2列4
        '
        Me.Column2列4.HeaderText = "列4"
        Me.Column2列4.Name = "列4"
        Me.Column2列4.Visible = False
        '
        'Column2列5
        '
        Me.Column2列5.HeaderText = "列5"
        Me.Column2列5.Name = "列5"
        Me.Column2列5.Visible = False
        '
        'Column2列6
        '
        Me.Column2列6.HeaderText = "列6"
        Me.Column2列6.Name = "列6"
        Me.Column2列6.Visible = False
        '
        'Column2列7
        '
        Me.Column2列7.HeaderText = "列7"
        Me.Column2列7.Name = "列7"
        Me.Column2列7.Visible = False
        '
        'Column2列8
        '
        Me.Column2列8.HeaderText = "列8"
        Me.Column2列8.Name = "列8"
        Me.Column2列8.Visible = False
        '
        'Column2列9
        '
        Me.Column2列9.HeaderText = "列9"
        Me.Column2列9.Name = "列9"
        Me.Column2列9.Visible = False
        '
        'Column2列10
        '
        Me.Column2列10.HeaderText = "列10"
        Me.Column2列10.Name = "列10"
        Me.Column2列10.Visible = False
        '
        'Column2列11
        '
        Me.Column2列11.HeaderText = "列11"
        Me.Column2列11.Name = "列11"
        Me.Column2列11.Visible = False
        '
        'Column2列13
        '
        Me.Column2列13.HeaderText = "列13"
        Me.Column2列13.Name = "列13"
        Me.Column2列13.Visible = False
        '
        'Column2列16
        '
        Me.Column2列16.HeaderText = "列16"
        Me.Column2列16.Name = "列16"
        Me.Column2列16.Visible = False
        '
        'Column2列17
        '
        Me.Column2列17.HeaderText = "列17"
        Me.Column2列17.Name = "列17"
        Me.Column2列17.Visible = False
        '
        'Column2列18
        '
        Me.Column2列18.HeaderText = "列18"
        Me.Column2列18.Name = "列18"
        Me.Column2列18.Visible = False
        '
        'Column2商品编号
        '
        Me.Column2商品编号.HeaderText = "商品编号"
        Me.Column2商品编号.Name = "商品编号"
        Me.Column2商品编号.Visible = False
        '
        'Column2小计
        '
        Me.Column2小计.HeaderText = "小计"
        Me.Column2小计.Name = "小计"
        Me.Column2小计.Visible = False
        '
        'Column2单号
        '
        Me.Column2单号.HeaderText = "单号"
        Me.Column2单号.Name = "单号"
        Me.Column2单号.Visible = False
        '
        'Column2国条码
        '
        Me.Column2国条码.HeaderText = "国条码"
        Me.Column2国条码.Name = "国条码"
        Me.Column2国条码.Visible = False
        '
        'Column2自定义编号
        '
        Me.Column2自定义编号.HeaderText = "自定义编号"
        Me.Column2自定义编号.Name = "自定义编号"
        Me.Column2自定义编号.Visible = False
        '
        'Column2市场价格
        '
        Me.Column2市场价格.HeaderText = "市场价格"
        Me.Column2市场价格.Name = "市场价格"
        Me.Column2市场价格.Visible = False
        '
        'Column2最低售价
        '
        Me.Column2最低售价.HeaderText = "最低售价"
        Me.Column2最低售价.Name = "最低售价"
        Me.Column2最低售价.Visible = False
        '
        'Column2会员价
        '
        Me.Column2会员价.HeaderText = "会员价"
        Me.Column2会员价.Name = "会员价"
        Me.Column2会员价.Visible = False
        '
        'Column2批发价
        '
        Me.Column2批发价.HeaderText = "批发价"
        Me.Column2批发价.Name = "批发价"
        Me.Column2批发价.Visible = False
        '
        'Column2成本单价
        '
        Me.Column2成本单价.HeaderText = "成本单价"
        Me.Column2成本单价.Name = "成本单价"
        Me.Column2成本单价.Visible = False
        '
        'Column2所属供应商
        '
        Me.Column2所属供应商.HeaderText = "所属供应商"
        Me.Column2所属供应商.Name = "所属供应商"
        Me.Column2所属供应商.Visible = False
        '
        'Column2所属类别
        '
        Me.Column2所属类别.HeaderText = "所属类别"
        Me.Column2所属类别.Name = "所属类别"
        Me.Column2所属类别.Visible = False
        '
        'Column2二级类别
        '
        Me.Column2二级类别.HeaderText = "二级类别"
        Me.Column2二级类别.Name = "二级类别"
        Me.Column2二级类别.Visible = False
        '
        'Column2图片_
        '
        Me.Column2图片_.HeaderText = "图片_"
        Me.Column2图片_.Name = "图片_"
        Me.Column2图片_.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.Column2图片_.Visible = False
        '
        'Column2单价
        '
        Me.Column2单价.HeaderText = "单价"
        Me.Column2单价.Name = "单价"
        Me.Column2单价.Visible = False
        '
        'Column2仓库编号_
        '
        Me.Column2仓库编号_.HeaderText = "仓库编号_"
        Me.Column2仓库编号_.Name = "仓库编号_"
        Me.Column2仓库编号_.Visible = False
        '
        'Column2所属仓库
        '
        Me.Column2所属仓库.HeaderText = "所属仓库"
        Me.Column2所属仓库.Name = "所属仓库"
        Me.Column2所属仓库.Visible = False
        '
        'Column2类别编号
        '
        Me.Column2类别编号.HeaderText = "类别编号"
        Me.Column2类别编号.Name = "类别编号"
        Me.Column2类别编号.Visible = False
        '
        'Column2y24原kc
        '
        Me.Column2y24原kc.HeaderText = "y24原kc"
        Me.Column2y24原kc.Name = "y24原kc"
        Me.Column2y24原kc.Visible = False
        '
        'Column2y1库位
        '
        Me.Column2y1库位.HeaderText = "y1库位"
        Me.Column2y1库位.Name = "y1库位"
        Me.Column2y1库位.Visible = False
        '
        'Column2y7YYY6
        '
        Me.Column2y7YYY6.HeaderText = "y7YYY6"
        Me.Column2y7YYY6.Name = "y7YYY6"
        Me.Column2y7YYY6.Visible = False
        '
        'Column2y1单
        '
        Me.Column2y1单.HeaderText = "y1单"
        Me.Column2y1单.Name = "y1单"
        Me.Column2y1单.Visible = False
        '
        'Column2y7七e8
        '
        Me.Column2y7七e8.HeaderText = "y7七e8"
        Me.Column2y7七e8.Name = "y7七e8"
        Me.Column2y7七e8.Visible = False
        '
        'Column2xje但总额
        '
        Me.Column2xje但总额.HeaderText = "xje但总额"
        Me.Column2xje但总额.Name = "xje但总额"
        Me.Column2xje但总额.Visible = False
        '
        'Column2y846
        '
        Me.Column2y846.HeaderText = "y846"
        Me.Column2y846.Name = "y846"
        Me.Column2y846.Visible = False
        '
        'Column2y3济1
        '
        Me.Column2y3济1.HeaderText = "y3济1"
        Me.Column2y3济1.Name = "y3济1"
        Me.Column2y3济1.Visible = False
        '
        'Column2件数
        '
        Me.Column2件数.HeaderText = "件数"
        Me.Column2件数.Name = "件数"
        Me.Column2件数.Visible = False
        '
        'Column2颜色
        '
        Me.Column2颜色.HeaderText = "颜色"
        Me.Column2颜色.Name = "颜色"
        Me.Column2颜色.Visible = False
        '
        'Column2位置
        '
        Me.Column2位置.HeaderText = "位置"
        Me.Column2位置.Name = "位置"
        Me.Column2位置.Visible = False
        '
        'Column2换算率
        '
        Me.Column2换算率.HeaderText = "换算率"
        Me.Column2换算率.Name = "换算率"
        Me.Column2换算率.Visible = False
        '
        'Column2生产日期
        '
        Me.Column2生产日期.HeaderText = "生产日期"
        Me.Column2生产日期.Name = "生产日期"
        Me.Column2生产日期.Visible = False
        '
        'Column2有效日期
        '
        Me.Column2有效日期.HeaderText = "有效日期"
        Me.Column2有效日期.Name = "有效日期"
        Me.Column2有效日期.Visible = False
        '
        'Column2退货ID
        '
        Me.Column2退货ID.HeaderText = "退货ID"
        Me.Column2退货ID.Name = "退货ID"
        Me.Column2退货ID.Visible = False
        '
        'Column2ID
        '
        Me.Column2ID.HeaderText = "ID"
        Me.Column2ID.Name = "ID"
        Me.Column2ID.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.删除选中商品ToolStripMenuItem, Me.ToolStripMenuItem1, Me.重命名列ToolStripMenuItem, Me.显示数据库列ToolStripMenuItem, Me.ToolStripMenuItem2, Me.批量添加产品ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(169, 112)
        '
        '删除选中商品ToolStripMenuItem
        '
        Me.删除选中商品ToolStripMenuItem.Image = Global.norrivan.My.Resources.Resources.删除
        Me.删除选中商品ToolStripMenuItem.Name = "删除选中商品ToolStripMenuItem"
        Me.删除选中商品ToolStripMenuItem.Size = New System.Drawing.Size(168, 24)
        Me.删除选中商品ToolStripMenuItem.Text = "删除选中商品"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(165, 6)
        '
        '重命名列ToolStripMenuItem
        '
        Me.重命名列ToolStripMenuItem.Image = Global.norrivan.My.Resources.Resources.Edit
        Me.重命名列ToolStripMenuItem.Name = "重命名列ToolStripMenuItem"
        Me.重命名列ToolStripMenuItem.Size = New System.Drawing.Size(168, 24)
        Me.重命名列ToolStripMenuItem.Text = "重命名列名"
        '
        '显示数据库列ToolStripMenuItem
        '
        Me.显示数据库列ToolStripMenuItem.Image = Global.norrivan.My.Resources.Resources.Lock
        Me.显示数据库列ToolStripMenuItem.Name = "显示数据库列ToolStripMenuItem"
        Me.显示数据库列ToolStripMenuItem.Size = New System.Drawing.Size(168, 24)
        Me.显示数据库列ToolStripMenuItem.Text = "显示数据库列"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(165, 6)
        '
        '批量添加产品ToolStripMenuItem
        '
        Me.批量添加产品ToolStripMenuItem.Image = Global.norrivan.My.Resources.Resources.Excel2
        Me.批量添加产品ToolStripMenuItem.Name = "批量添加产品ToolStripMenuItem"
        Me.批量添加产品ToolStripMenuItem.Size = New System.Drawing.Size(168, 24)
        Me.批量添加产品ToolStripMenuItem.Text = "批量添加产品"
        '
        'Button1下拉
        '
        Me.Button1下拉.BackgroundImage = Global.norrivan.My.Resources.Resources.SanJiao1
        Me.Button1下拉.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1下拉.ForeColor = System.Drawing.Color.White
        Me.Button1下拉.Image = Global.norrivan.My.Resources.Resources.SanJiao2
        Me.Button1下拉.Location = New System.Drawing.Point(622, 73)
        Me.Button1下拉.Name = "Button1下拉"
        Me.Button1下拉.Size = New System.Drawing.Size(24, 24)
        Me.Button1下拉.TabIndex = 11
        Me.Button1下拉.UseVisualStyleBackColor = True
        '
        'TextBox1供应商
        '
        Me.TextBox1供应商.Location = New System.Drawing.Point(423, 75)
        Me.TextBox1供应商.Name = "TextBox1供应商"
        Me.TextBox1供应商.ReadOnly = True
        Me.TextBox1供应商.Size = New System.Drawing.Size(202, 21)
        Me.TextBox1供应商.TabIndex = 6
        '
        'Label3供应商
        '
        Me.Label3供应商.AutoSize = True
        Me.Label3供应商.Location = New System.Drawing.Point(379, 79)
        Me.Label3供应商.Name = "Label3供应商"
        Me.Label3供应商.Size = New System.Drawing.Size(47, 12)
        Me.Label3供应商.TabIndex = 5
        Me.Label3供应商.Text = "客户:"
        '
        'DateTimePicker1单据日期
        '
        Me.DateTimePicker1单据日期.Location = New System.Drawing.Point(228, 75)
        Me.DateTimePicker1单据日期.Name = "DateTimePicker1单据日期"
        Me.DateTimePicker1单据日期.Size = New System.Drawing.Size(150, 21)
        Me.DateTimePicker1单据日期.TabIndex = 4
        Me.DateTimePicker1单据日期.Value = New Date(2013, 10, 10, 0, 0, 0, 0)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(173, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "单据日期:"
        '
        'TextBox1单据编号
        '
        Me.TextBox1单据编号.Location = New System.Drawing.Point(71, 75)
        Me.TextBox1单据编号.Name = "TextBox1单据编号"
        Me.TextBox1单据编号.Size = New System.Drawing.Size(101, 21)
        Me.TextBox1单据编号.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 79)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "单据编号:"
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "出库单"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.ShowIcon = False
        Me.PrintPreviewDialog1.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(184, 4)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(113, 12)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "点击“+”填充商品信息"
        '
        '入库单
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.norrivan.My.Resources.Resources.beijingg
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1208, 608)
        Me.Controls.Add(Me.Panel1父)
        Me.KeyPreview = True
        Me.Name = "入库单"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "入库单"
        Me.Panel1父.ResumeLayout(False)
        Me.Panel1父.PerformLayout()
        Me.Panel1商品组合框.ResumeLayout(False)
        Me.Panel1商品组合框.PerformLayout()
        CType(Me.PictureBox1关闭商品组合, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1商品组合, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3快速添加商品.ResumeLayout(False)
        Me.Panel3快速添加商品.PerformLayout()
        Me.Panel2快速添加商品.ResumeLayout(False)
        Me.Panel2快速添加商品.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.Panel1商品统计.ResumeLayout(False)
        Me.Panel1商品统计.PerformLayout()
        Me.Panel套数.ResumeLayout(False)
        Me.Panel套数.PerformLayout()
        CType(Me.PictureBox1套数据说明, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1扫描枪.ResumeLayout(False)
        Me.Panel1扫描枪.PerformLayout()
        Me.Panel备注1.ResumeLayout(False)
        Me.Panel备注1.PerformLayout()
        Me.Panel备注2.ResumeLayout(False)
        Me.Panel备注2.PerformLayout()
        Me.Panel备注3.ResumeLayout(False)
        Me.Panel备注3.PerformLayout()
        Me.Panel备注4.ResumeLayout(False)
        Me.Panel备注4.PerformLayout()
        Me.Panel备注5.ResumeLayout(False)
        Me.Panel备注5.PerformLayout()
        Me.Panel备注6.ResumeLayout(False)
        Me.Panel备注6.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel快递单打印.ResumeLayout(False)
        Me.Panel快递单打印.PerformLayout()
        Me.Panel1DGV.ResumeLayout(False)
        Me.Panel1DGV.PerformLayout()
        Me.Panel1自动查询产品.ResumeLayout(False)
        Me.Panel1自动查询产品.PerformLayout()
        CType(Me.PictureBox1自动查询产品关闭, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1自动查询产品, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1客户自动选择.ResumeLayout(False)
        Me.Panel1客户自动选择.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1自动筛选客户, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1打印, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents Panel1父 As System.Windows.Forms.Panel
    Friend WithEvents Panel1商品组合框 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1关闭商品组合 As System.Windows.Forms.PictureBox
    Friend WithEvents DataGridView1商品组合 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1商品组合_编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1商品组合_备注 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button1批量导入商品信息 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1打印模板 As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1自动更新商品价格 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1项目名称 As System.Windows.Forms.ComboBox
    Friend WithEvents Button项目管理 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1开启快速添加商品 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3快速添加商品 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Button1旧单据编号 As System.Windows.Forms.Button
    Friend WithEvents TextBox1旧单据编号 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel2快速添加商品 As System.Windows.Forms.Panel
    Friend WithEvents Button1显示商品组合 As System.Windows.Forms.Button
    Friend WithEvents TextBox1读取商品组合 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Button1快速添加出入库商品ok As System.Windows.Forms.Button
    Friend WithEvents Button1读取商品组合管理 As System.Windows.Forms.Button
    Friend WithEvents Buttonu关闭 As System.Windows.Forms.Button
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel1商品统计 As System.Windows.Forms.Panel
    Friend WithEvents Panel套数 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1套数据说明 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox1套数 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBox1仓管员 As System.Windows.Forms.ComboBox
    Friend WithEvents Button仓管员管理 As System.Windows.Forms.Button
    Friend WithEvents TextBox1进出人 As System.Windows.Forms.ComboBox
    Friend WithEvents Button领料人管理 As System.Windows.Forms.Button
    Friend WithEvents ComboBox付款状态 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel1扫描枪 As System.Windows.Forms.Panel
    Friend WithEvents TextBox1扫描枪条码 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox1数量 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1总额 As System.Windows.Forms.TextBox
    Friend WithEvents Label11进出人 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox1备注 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel备注1 As System.Windows.Forms.Panel
    Friend WithEvents TextBox1备注1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1备注1 As System.Windows.Forms.Label
    Friend WithEvents Panel备注2 As System.Windows.Forms.Panel
    Friend WithEvents TextBox1备注2 As System.Windows.Forms.TextBox
    Friend WithEvents Label1备注2 As System.Windows.Forms.Label
    Friend WithEvents Panel备注3 As System.Windows.Forms.Panel
    Friend WithEvents TextBox1备注3 As System.Windows.Forms.TextBox
    Friend WithEvents Label1备注3 As System.Windows.Forms.Label
    Friend WithEvents Panel备注4 As System.Windows.Forms.Panel
    Friend WithEvents TextBox1备注4 As System.Windows.Forms.TextBox
    Friend WithEvents Label1备注4 As System.Windows.Forms.Label
    Friend WithEvents Panel备注5 As System.Windows.Forms.Panel
    Friend WithEvents TextBox1备注5 As System.Windows.Forms.TextBox
    Friend WithEvents Label1备注5 As System.Windows.Forms.Label
    Friend WithEvents Panel备注6 As System.Windows.Forms.Panel
    Friend WithEvents TextBox1备注6 As System.Windows.Forms.TextBox
    Friend WithEvents Label1备注6 As System.Windows.Forms.Label
    Friend WithEvents Button1添加客户供应商 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1显示产品图片 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1打印标签 As System.Windows.Forms.Button
    Friend WithEvents Button1保存新增 As System.Windows.Forms.Button
    Friend WithEvents Button1保存关闭 As System.Windows.Forms.Button
    Friend WithEvents Button1打印 As System.Windows.Forms.Button
    Friend WithEvents Panel快递单打印 As System.Windows.Forms.Panel
    Friend WithEvents Button下载模板 As System.Windows.Forms.Button
    Friend WithEvents Button管理 As System.Windows.Forms.Button
    Friend WithEvents ComboBox快递单打印_模板 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button快递单打印 As System.Windows.Forms.Button
    Friend WithEvents TextBox1合同编号 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CheckBox不减库存 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1管理备注 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label1标题 As System.Windows.Forms.Label
    Friend WithEvents Panel1DGV As System.Windows.Forms.Panel
    Friend WithEvents TextBox1上偏移 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1左偏移 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1自动查询产品 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1自动查询产品关闭 As System.Windows.Forms.PictureBox
    Friend WithEvents DataGridView1自动查询产品 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1自动选择商品_序号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自动选择商品_图片 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column1自动选择商品_商品名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自动选择商品_规格 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自动选择商品_分类 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自动选择商品_商品id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel1客户自动选择 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents DataGridView1自动筛选客户 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1自动选择_序号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自动选择_客户名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自动选择_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label1选择产品提示 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1打印 As System.Windows.Forms.PictureBox
    Friend WithEvents WebBrowser1打印 As System.Windows.Forms.WebBrowser
    Friend WithEvents Label4dgv提示 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1商品编码 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1商品图片 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column1商品名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1规格 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1单位 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1数量 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1单价 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1备注 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1商品id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1库存 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1库存2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1pcid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1助记码 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1条码 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库价 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1出库价 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1订单产品id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2商品信息 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2售价 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2产品编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2产品名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2品牌 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2规格 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2列扫描次数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2列数量 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2列数量1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2列小计 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2列图片 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2列产品图片 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column2列添加时间 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2列生产批号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2列规格_2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2列单价 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2标记 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2列物资编码 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2列图片文件 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2列库存数量 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2列零售价 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2列库位 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2简称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2产品型号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2客户名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2类别 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2仓位 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2柜子 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2楼层 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2仓库 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2供应商名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2运费 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2图片 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column2零售价 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2产品编号字符串 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2备注模板 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2产品ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2列0 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2列1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column2列2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2列3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2列4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2列5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2列6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2列7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2列8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2列9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2列10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2列11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2列13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2列16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2列17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2列18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2商品编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2小计 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2单号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2国条码 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2自定义编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2市场价格 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2最低售价 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2会员价 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2批发价 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2成本单价 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2所属供应商 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2所属类别 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2二级类别 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2图片_ As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column2单价 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2仓库编号_ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2所属仓库 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2类别编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2y24原kc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2y1库位 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2y7YYY6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2y1单 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2y7七e8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2xje但总额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2y846 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2y3济1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2件数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2颜色 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2位置 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2换算率 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2生产日期 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2有效日期 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2退货ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2成品图片 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 删除选中商品ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 重命名列ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 显示数据库列ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 批量添加产品ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1下拉 As System.Windows.Forms.Button
    Friend WithEvents TextBox1供应商 As System.Windows.Forms.TextBox
    Friend WithEvents Label3供应商 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1单据日期 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1单据编号 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents Timer窗体显示 As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label20 As System.Windows.Forms.Label
End Class
