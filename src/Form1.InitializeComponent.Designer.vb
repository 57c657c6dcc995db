' Form1 的窗体设计器部分：创建并放置各部分文件里声明的控件（工具栏、状态栏、选项卡页及其表格、右键菜单、计时器和托盘图标）。
Partial Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>历史版本的右键面板（更新 在拒绝升级时隐藏并释放它）。</summary>
    Friend WithEvents Panel历史版本右键 As System.Windows.Forms.Panel

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.组件容器 = New System.ComponentModel.Container()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Panel1父框 = New System.Windows.Forms.Panel()
        Me.ToolStripStatusLabel1当前登录 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripButton1员工管理 = New System.Windows.Forms.ToolStripButton()
        Me.PictureBox1菜单背景 = New System.Windows.Forms.PictureBox()
        Me.ToolStripButton1公司信息 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1产品分类 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1入库单 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1供应商 = New System.Windows.Forms.ToolStripButton()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1系统功能导航 = New System.Windows.Forms.TabPage()
        Me.TabPage1商品入库信息 = New System.Windows.Forms.TabPage()
        Me.FlowLayoutPanel1选项卡排列 = New System.Windows.Forms.FlowLayoutPanel()
        Me.ToolStripButton1商品 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1出仓单 = New System.Windows.Forms.ToolStripButton()
        Me.Button2系统功能导航 = New System.Windows.Forms.Button()
        Me.Panel1商品入库信息框 = New System.Windows.Forms.Panel()
        Me.Panel1商品入库信息DGV框 = New System.Windows.Forms.Panel()
        Me.DataGridView1入库 = New System.Windows.Forms.DataGridView()
        Me.TextBox1入库_查询条件 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DateTimePicker1入库_查询时间1 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker1入库_查询时间2 = New System.Windows.Forms.DateTimePicker()
        Me.Button1入库_开始查询 = New System.Windows.Forms.Button()
        Me.Button2入库_本周入库 = New System.Windows.Forms.Button()
        Me.Button2入库_本月入库 = New System.Windows.Forms.Button()
        Me.Button2入库_新增入库 = New System.Windows.Forms.Button()
        Me.Button1入库信息 = New System.Windows.Forms.Button()
        Me.PictureBox1入库信息关闭 = New System.Windows.Forms.PictureBox()
        Me.Button1出库信息 = New System.Windows.Forms.Button()
        Me.Button1进出汇总 = New System.Windows.Forms.Button()
        Me.ToolStripButton1进出汇总 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1库存报警 = New System.Windows.Forms.ToolStripButton()
        Me.TabPage1库存报警 = New System.Windows.Forms.TabPage()
        Me.Button1库存报警 = New System.Windows.Forms.Button()
        Me.Panel1库存报警 = New System.Windows.Forms.Panel()
        Me.DataGridView1库存报警 = New System.Windows.Forms.DataGridView()
        Me.DataGridView2分类 = New System.Windows.Forms.DataGridView()
        Me.Column1分类id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1分类名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox1库存报警查找条件 = New System.Windows.Forms.TextBox()
        Me.ComboBox1库存报警分类 = New System.Windows.Forms.ComboBox()
        Me.Button2库存报警开始查找 = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1报警入库 = New System.Windows.Forms.ContextMenuStrip(Me.组件容器)
        Me.入库ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox1导航背景 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1导航动态蝴蝶 = New System.Windows.Forms.PictureBox()
        Me.Label1导航标题 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label单又好 = New System.Windows.Forms.Label()
        Me.Label简 = New System.Windows.Forms.Label()
        Me.Labele用 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ToolStripButton1库存盘点 = New System.Windows.Forms.ToolStripButton()
        Me.TabPage1库存盘点 = New System.Windows.Forms.TabPage()
        Me.Button1库存盘点 = New System.Windows.Forms.Button()
        Me.Panel2库存盘点 = New System.Windows.Forms.Panel()
        Me.Panel2库存盘点DGV = New System.Windows.Forms.Panel()
        Me.DataGridView1库存盘点 = New System.Windows.Forms.DataGridView()
        Me.Button1本周盘点 = New System.Windows.Forms.Button()
        Me.Button1本月盘点 = New System.Windows.Forms.Button()
        Me.Button1本季盘点 = New System.Windows.Forms.Button()
        Me.Button1本年盘点 = New System.Windows.Forms.Button()
        Me.TextBox1盘点商品名称 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button1开始盘点搜索 = New System.Windows.Forms.Button()
        Me.ComboBox1盘点分类 = New System.Windows.Forms.ComboBox()
        Me.DateTimePicker1盘点开始时间 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker1盘点结束时间 = New System.Windows.Forms.DateTimePicker()
        Me.Button1打印表单 = New System.Windows.Forms.Button()
        Me.Button1盘点导出Execl = New System.Windows.Forms.Button()
        Me.Button1入库Execl导出 = New System.Windows.Forms.Button()
        Me.Button2入库打印DGV = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2报警打印 = New System.Windows.Forms.Button()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.组件容器)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ToolStripStatusLabel1振剑软件 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1硬盘号 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label版本 = New System.Windows.Forms.Label()
        Me.WebBrowser1tj = New System.Windows.Forms.WebBrowser()
        Me.ToolStripStatusLabel1公告 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.WebBrowser1ad1 = New System.Windows.Forms.WebBrowser()
        Me.PictureBox1小鸟 = New System.Windows.Forms.PictureBox()
        Me.Label9小鸟提示 = New System.Windows.Forms.Label()
        Me.ToolStripStatusLabel2联系我们 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1数据库 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripButton1程序设置 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.程序设置ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.数据库备份ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1日期 = New System.Windows.Forms.Label()
        Me.输入注册码ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PictureBox1欢迎使用 = New System.Windows.Forms.PictureBox()
        Me.ListBox1产品 = New System.Windows.Forms.ListBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.PictureBox1进度条 = New System.Windows.Forms.PictureBox()
        Me.Panel1入库底部工具 = New System.Windows.Forms.Panel()
        Me.DataGridView1入库商品列表 = New System.Windows.Forms.DataGridView()
        Me.TabControl1入库选项卡 = New System.Windows.Forms.TabControl()
        Me.TabPage1按客户方式查看 = New System.Windows.Forms.TabPage()
        Me.TabPage1按商品方式查看 = New System.Windows.Forms.TabPage()
        Me.Panel1入库工具条上 = New System.Windows.Forms.Panel()
        Me.Panel1入库商品方式查看搜索工具 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox1入库商品方式搜索条件 = New System.Windows.Forms.TextBox()
        Me.Button1入库商品方式开始搜索 = New System.Windows.Forms.Button()
        Me.DateTimePicker1入库商品方式搜索日期2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker1入库商品方式搜索日期1 = New System.Windows.Forms.DateTimePicker()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ToolStripButton1客户中心 = New System.Windows.Forms.ToolStripButton()
        Me.Panel1分页 = New System.Windows.Forms.Panel()
        Me.Button1报警_跳转 = New System.Windows.Forms.Button()
        Me.TextBox1报警_跳转 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label1报警_页数统计 = New System.Windows.Forms.Label()
        Me.Button1报警_尾页 = New System.Windows.Forms.Button()
        Me.Button1报警_下一页 = New System.Windows.Forms.Button()
        Me.Button1报警_上一页 = New System.Windows.Forms.Button()
        Me.Button1报警_头页 = New System.Windows.Forms.Button()
        Me.TextBox1报警_每页商品数 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button1盘点_跳转 = New System.Windows.Forms.Button()
        Me.TextBox1盘点_跳转 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label1盘点_页数统计 = New System.Windows.Forms.Label()
        Me.Button1盘点_尾页 = New System.Windows.Forms.Button()
        Me.Button1盘点_下一页 = New System.Windows.Forms.Button()
        Me.Button1盘点_上一页 = New System.Windows.Forms.Button()
        Me.Button1盘点_头页 = New System.Windows.Forms.Button()
        Me.TextBox1盘点_每页商品数 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox1出入库分类商品方式 = New System.Windows.Forms.ComboBox()
        Me.ContextMenuStrip1出入库右键 = New System.Windows.Forms.ContextMenuStrip(Me.组件容器)
        Me.查看订单ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.商品出入库历史记录ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button2入库_当天入库 = New System.Windows.Forms.Button()
        Me.Button2入库_本季入库 = New System.Windows.Forms.Button()
        Me.Button1盘点_全部加载 = New System.Windows.Forms.Button()
        Me.Button1库存报警_加载全部 = New System.Windows.Forms.Button()
        Me.DataGridView1入库合计 = New System.Windows.Forms.DataGridView()
        Me.DataGridView1入库商品列表_合计 = New System.Windows.Forms.DataGridView()
        Me.DataGridView1库存报警合计 = New System.Windows.Forms.DataGridView()
        Me.DataGridView1库存盘点合计 = New System.Windows.Forms.DataGridView()
        Me.Panel1首页图框 = New System.Windows.Forms.Panel()
        Me.PictureBox1主页图_公司名称 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1主页图_箭头1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1主页图_供应商 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.组件容器)
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.删除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1出入库单右键 = New System.Windows.Forms.ContextMenuStrip(Me.组件容器)
        Me.查看订单详细ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.删除选中订单ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label1公司名称 = New System.Windows.Forms.Label()
        Me.CheckBox1出入库_同时导出详细数据 = New System.Windows.Forms.CheckBox()
        Me.ComboBox1出入库导出Excel = New System.Windows.Forms.ComboBox()
        Me.CheckBox1显示产品图片 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1盘点_包含子分类 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1报警_包含子分类 = New System.Windows.Forms.CheckBox()
        Me.ToolStripStatusLabel1使用教程 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1网络用户 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.发票记录管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.数据备份到U盘ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripStatusLabel1联系我们 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1入库合计_数量 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1入库合计_总额 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31库存报警库存 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32库存报警报警数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34库存报警金额 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35库存报警出库价 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel注册LOGO = New System.Windows.Forms.Panel()
        Me.PictureBox注册LOGO = New System.Windows.Forms.PictureBox()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1合计图片 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1入库按商品方式查看数量 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1入库商品方式价格 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1入库商品方式金额 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button入库_昨天 = New System.Windows.Forms.Button()
        Me.Button入库_本年 = New System.Windows.Forms.Button()
        Me.Button入库_本季 = New System.Windows.Forms.Button()
        Me.Button入库_本月 = New System.Windows.Forms.Button()
        Me.Button入库_本周 = New System.Windows.Forms.Button()
        Me.Button入库_今天 = New System.Windows.Forms.Button()
        Me.ToolStripButton1利润分析 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.自定义费用ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ComboBox付款状态 = New System.Windows.Forms.ComboBox()
        Me.查看所有订单的商品ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebBrowser1webtj = New System.Windows.Forms.WebBrowser()
        Me.Column1入库_单据日期 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库_标识 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库_客户名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库_编号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库_数量 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库_总额 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库_仓管员 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库_进出料人 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库_项目名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库_合同编号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库_备注 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button1生成库存表 = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2盘点合计上月库存 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2盘点合计本月出库 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2盘点合计本月入库 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40盘点合计库存 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41盘点合计报警数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43盘点单价合计 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44盘点合计出库价 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44盘点小计 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.查看该客户本月出入库商品ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.打印订单及商品信息ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.好用快递单打印软件快递单打印真方便ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button1打印当前订单及商品信息 = New System.Windows.Forms.Button()
        Me.TextBox验证油墨 = New System.Windows.Forms.TextBox()
        Me.Button验证油墨 = New System.Windows.Forms.Button()
        Me.ToolStripStatusLabel小狗 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PictureBox加密锁 = New System.Windows.Forms.PictureBox()
        Me.Timer离线判断 = New System.Windows.Forms.Timer(Me.组件容器)
        Me.Timer加密锁 = New System.Windows.Forms.Timer(Me.组件容器)
        Me.Column1入库商品方式_序号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库商品方式_标记 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库商品方式_时间 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库商品方式_商品图片 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Column1入库商品方式_商品图片2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库商品方式_商品名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库商品方式_助记码 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库商品方式_商品编码 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库商品方式_数量 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库商品方式_价格 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库商品方式_总额 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库商品方式_单位 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库商品方式_规格 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库商品方式_进出料人 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库商品方式_项目名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库商品方式_合同编号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库商品方式_备注 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库商品方式_数据库id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库商品方式_fuid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库商品方式_产品ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库商品方式_自定义1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库商品方式_自定义2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库商品方式_自定义3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库商品方式_自定义4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库商品方式_自定义5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1入库商品方式_自定义6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1盘点_商品id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1盘点_编号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1盘点_名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1盘点_助记码 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1盘点_分类 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1盘点_规格 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1盘点_上月库存 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1盘点_本月出库 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1盘点_本月入库 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1盘点_库存 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1盘点_报警数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1盘点_单位 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1盘点_单价 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1盘点_出库价 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1盘点_库存小计 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1盘点_条码 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1盘点_备注 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1盘点_自定义1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Timer验证加密锁 = New System.Windows.Forms.Timer(Me.组件容器)
        Me.Timer未检测到加密锁提示 = New System.Windows.Forms.Timer(Me.组件容器)
        Me.Column1盘点_自定义2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1盘点_自定义3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1盘点_自定义4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1盘点_自定义5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1盘点_自定义6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1商品ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1编号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1助记码 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1分类 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1规格 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1库存 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1报警数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1单位 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1单价 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1出库价 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1条码 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1备注 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1自定义1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1自定义2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1自定义3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1自定义4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1自定义5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1自定义6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.订单合并ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label双击修正盘点库存提示 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1盘点 = New System.Windows.Forms.ContextMenuStrip(Me.组件容器)
        Me.输入盘点库存ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.查看盘点库存修正记录ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.即将过期商品ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1商品过期 = New System.Windows.Forms.Timer(Me.组件容器)
        Me.Panel历史版本右键 = New System.Windows.Forms.Panel()
        CType(Me.DataGridView1入库, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1库存报警, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2分类, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1库存盘点, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1入库商品列表, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1入库合计, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1入库商品列表_合计, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1库存报警合计, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1库存盘点合计, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1菜单背景, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1入库信息关闭, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1导航背景, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1导航动态蝴蝶, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1小鸟, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1欢迎使用, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1进度条, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1主页图_公司名称, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1主页图_箭头1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1主页图_供应商, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox注册LOGO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox加密锁, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel1父框.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1系统功能导航.SuspendLayout()
        Me.TabPage1商品入库信息.SuspendLayout()
        Me.FlowLayoutPanel1选项卡排列.SuspendLayout()
        Me.Panel1商品入库信息框.SuspendLayout()
        Me.Panel1商品入库信息DGV框.SuspendLayout()
        Me.TabPage1库存报警.SuspendLayout()
        Me.Panel1库存报警.SuspendLayout()
        Me.ContextMenuStrip1报警入库.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage1库存盘点.SuspendLayout()
        Me.Panel2库存盘点.SuspendLayout()
        Me.Panel2库存盘点DGV.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1入库底部工具.SuspendLayout()
        Me.TabControl1入库选项卡.SuspendLayout()
        Me.TabPage1按客户方式查看.SuspendLayout()
        Me.TabPage1按商品方式查看.SuspendLayout()
        Me.Panel1入库工具条上.SuspendLayout()
        Me.Panel1入库商品方式查看搜索工具.SuspendLayout()
        Me.Panel1分页.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.ContextMenuStrip1出入库右键.SuspendLayout()
        Me.Panel1首页图框.SuspendLayout()
        Me.ContextMenuStrip1出入库单右键.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel注册LOGO.SuspendLayout()
        Me.ContextMenuStrip1盘点.SuspendLayout()
        Me.Panel历史版本右键.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1员工管理, Me.ToolStripButton1公司信息, Me.ToolStripButton1产品分类, Me.ToolStripButton1供应商, Me.ToolStripButton1客户中心, Me.ToolStripButton1商品, Me.ToolStripButton1入库单, Me.ToolStripButton1出仓单, Me.ToolStripButton1进出汇总, Me.ToolStripButton1库存报警, Me.ToolStripButton1库存盘点, Me.ToolStripButton1利润分析, Me.ToolStripButton1程序设置})
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(4, 2, 4, 2)
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1当前登录, Me.ToolStripStatusLabel1数据库, Me.ToolStripStatusLabel1网络用户, Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel1公告, Me.ToolStripStatusLabel1使用教程, Me.ToolStripStatusLabel小狗, Me.ToolStripStatusLabel1硬盘号, Me.ToolStripStatusLabel1振剑软件, Me.ToolStripStatusLabel1联系我们, Me.ToolStripStatusLabel2联系我们})
        Me.StatusStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'Panel1父框
        '
        Me.Panel1父框.Controls.Add(Me.TabControl1)
        Me.Panel1父框.Controls.Add(Me.FlowLayoutPanel1选项卡排列)
        Me.Panel1父框.Controls.Add(Me.PictureBox1菜单背景)
        Me.Panel1父框.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1父框.Name = "Panel1父框"
        '
        'ToolStripStatusLabel1当前登录
        '
        Me.ToolStripStatusLabel1当前登录.Text = "当前登录："
        Me.ToolStripStatusLabel1当前登录.Name = "ToolStripStatusLabel1当前登录"
        '
        'ToolStripButton1员工管理
        '
        Me.ToolStripButton1员工管理.Text = "员工管理"
        Me.ToolStripButton1员工管理.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.ToolStripButton1员工管理.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton1员工管理.Name = "ToolStripButton1员工管理"
        '
        'PictureBox1菜单背景
        '
        Me.PictureBox1菜单背景.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1菜单背景.Size = New System.Drawing.Size(72, 44)
        Me.PictureBox1菜单背景.Visible = False
        Me.PictureBox1菜单背景.Name = "PictureBox1菜单背景"
        '
        'ToolStripButton1公司信息
        '
        Me.ToolStripButton1公司信息.Text = "公司信息"
        Me.ToolStripButton1公司信息.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.ToolStripButton1公司信息.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton1公司信息.Name = "ToolStripButton1公司信息"
        '
        'ToolStripButton1产品分类
        '
        Me.ToolStripButton1产品分类.Text = "产品分类"
        Me.ToolStripButton1产品分类.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.ToolStripButton1产品分类.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton1产品分类.Name = "ToolStripButton1产品分类"
        '
        'ToolStripButton1入库单
        '
        Me.ToolStripButton1入库单.Text = "入库单"
        Me.ToolStripButton1入库单.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.ToolStripButton1入库单.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton1入库单.Name = "ToolStripButton1入库单"
        '
        'ToolStripButton1供应商
        '
        Me.ToolStripButton1供应商.Text = "供应商"
        Me.ToolStripButton1供应商.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.ToolStripButton1供应商.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton1供应商.Name = "ToolStripButton1供应商"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1系统功能导航)
        Me.TabControl1.Controls.Add(Me.TabPage1商品入库信息)
        Me.TabControl1.Controls.Add(Me.TabPage1库存报警)
        Me.TabControl1.Controls.Add(Me.TabPage1库存盘点)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.ItemSize = New System.Drawing.Size(110, 26)
        Me.TabControl1.Name = "TabControl1"
        '
        'TabPage1系统功能导航
        '
        Me.TabPage1系统功能导航.Controls.Add(Me.Label9小鸟提示)
        Me.TabPage1系统功能导航.Controls.Add(Me.Panel1首页图框)
        Me.TabPage1系统功能导航.Controls.Add(Me.PictureBox1导航背景)
        Me.TabPage1系统功能导航.Text = "首页"
        Me.TabPage1系统功能导航.UseVisualStyleBackColor = True
        Me.TabPage1系统功能导航.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1系统功能导航.Name = "TabPage1系统功能导航"
        '
        'TabPage1商品入库信息
        '
        Me.TabPage1商品入库信息.Controls.Add(Me.Panel1商品入库信息框)
        Me.TabPage1商品入库信息.Text = "出入库信息"
        Me.TabPage1商品入库信息.UseVisualStyleBackColor = True
        Me.TabPage1商品入库信息.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1商品入库信息.Name = "TabPage1商品入库信息"
        '
        'FlowLayoutPanel1选项卡排列
        '
        Me.FlowLayoutPanel1选项卡排列.Controls.Add(Me.Button1库存盘点)
        Me.FlowLayoutPanel1选项卡排列.Controls.Add(Me.Button1库存报警)
        Me.FlowLayoutPanel1选项卡排列.Controls.Add(Me.Button1进出汇总)
        Me.FlowLayoutPanel1选项卡排列.Controls.Add(Me.Button1出库信息)
        Me.FlowLayoutPanel1选项卡排列.Controls.Add(Me.Button1入库信息)
        Me.FlowLayoutPanel1选项卡排列.Controls.Add(Me.Button2系统功能导航)
        Me.FlowLayoutPanel1选项卡排列.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel1选项卡排列.Size = New System.Drawing.Size(1264, 38)
        Me.FlowLayoutPanel1选项卡排列.Padding = New System.Windows.Forms.Padding(4, 3, 4, 0)
        Me.FlowLayoutPanel1选项卡排列.Name = "FlowLayoutPanel1选项卡排列"
        '
        'ToolStripButton1商品
        '
        Me.ToolStripButton1商品.Text = "商品"
        Me.ToolStripButton1商品.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.ToolStripButton1商品.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton1商品.Name = "ToolStripButton1商品"
        '
        'ToolStripButton1出仓单
        '
        Me.ToolStripButton1出仓单.Text = "出仓单"
        Me.ToolStripButton1出仓单.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.ToolStripButton1出仓单.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton1出仓单.Name = "ToolStripButton1出仓单"
        '
        'Button2系统功能导航
        '
        Me.Button2系统功能导航.Size = New System.Drawing.Size(120, 30)
        Me.Button2系统功能导航.Text = "系统功能导航"
        Me.Button2系统功能导航.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2系统功能导航.UseVisualStyleBackColor = True
        Me.Button2系统功能导航.Name = "Button2系统功能导航"
        '
        'Panel1商品入库信息框
        '
        Me.Panel1商品入库信息框.Controls.Add(Me.TabControl1入库选项卡)
        Me.Panel1商品入库信息框.Controls.Add(Me.Panel1入库底部工具)
        Me.Panel1商品入库信息框.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1商品入库信息框.Name = "Panel1商品入库信息框"
        '
        'Panel1商品入库信息DGV框
        '
        Me.Panel1商品入库信息DGV框.Controls.Add(Me.DataGridView1入库)
        Me.Panel1商品入库信息DGV框.Controls.Add(Me.DataGridView1入库合计)
        Me.Panel1商品入库信息DGV框.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1商品入库信息DGV框.Name = "Panel1商品入库信息DGV框"
        '
        'DataGridView1入库
        '
        Me.DataGridView1入库.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1入库_单据日期, Me.Column1入库_标识, Me.Column1入库_客户名称, Me.Column1入库_编号, Me.Column1入库_数量, Me.Column1入库_总额, Me.Column1入库_仓管员, Me.Column1入库_进出料人, Me.Column1入库_项目名称, Me.Column1入库_合同编号, Me.Column1入库_备注, Me.Column1入库_ID})
        Me.DataGridView1入库.Columns.Add("单据类型", "单据类型")
        Me.DataGridView1入库.Columns("单据类型").DataPropertyName = "单据类型"
        Me.DataGridView1入库.Columns("单据类型").Visible = False
        Me.DataGridView1入库.Columns.Add("仓位", "仓位")
        Me.DataGridView1入库.Columns("仓位").Visible = False
        Me.DataGridView1入库.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1入库.ReadOnly = True
        Me.DataGridView1入库.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1入库.AllowUserToAddRows = False
        Me.DataGridView1入库.AllowUserToDeleteRows = False
        Me.DataGridView1入库.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1入库.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1入库.RowHeadersWidth = 30
        Me.DataGridView1入库.RowTemplate.Height = 23
        Me.DataGridView1入库.ContextMenuStrip = Me.ContextMenuStrip1出入库单右键
        Me.DataGridView1入库.Name = "DataGridView1入库"
        '
        'TextBox1入库_查询条件
        '
        Me.TextBox1入库_查询条件.Location = New System.Drawing.Point(68, 6)
        Me.TextBox1入库_查询条件.Size = New System.Drawing.Size(200, 23)
        Me.TextBox1入库_查询条件.ForeColor = System.Drawing.Color.Gray
        Me.TextBox1入库_查询条件.Name = "TextBox1入库_查询条件"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 11)
        Me.Label1.AutoSize = True
        Me.Label1.Text = "查询条件"
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(274, 11)
        Me.Label2.AutoSize = True
        Me.Label2.Text = "时间"
        Me.Label2.Name = "Label2"
        '
        'DateTimePicker1入库_查询时间1
        '
        Me.DateTimePicker1入库_查询时间1.Location = New System.Drawing.Point(308, 6)
        Me.DateTimePicker1入库_查询时间1.Size = New System.Drawing.Size(120, 23)
        Me.DateTimePicker1入库_查询时间1.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker1入库_查询时间1.ShowCheckBox = True
        Me.DateTimePicker1入库_查询时间1.Checked = False
        Me.DateTimePicker1入库_查询时间1.Name = "DateTimePicker1入库_查询时间1"
        '
        'DateTimePicker1入库_查询时间2
        '
        Me.DateTimePicker1入库_查询时间2.Location = New System.Drawing.Point(434, 6)
        Me.DateTimePicker1入库_查询时间2.Size = New System.Drawing.Size(120, 23)
        Me.DateTimePicker1入库_查询时间2.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker1入库_查询时间2.ShowCheckBox = True
        Me.DateTimePicker1入库_查询时间2.Checked = False
        Me.DateTimePicker1入库_查询时间2.Name = "DateTimePicker1入库_查询时间2"
        '
        'Button1入库_开始查询
        '
        Me.Button1入库_开始查询.Location = New System.Drawing.Point(708, 6)
        Me.Button1入库_开始查询.Size = New System.Drawing.Size(75, 23)
        Me.Button1入库_开始查询.Text = "开始查询"
        Me.Button1入库_开始查询.UseVisualStyleBackColor = True
        Me.Button1入库_开始查询.Name = "Button1入库_开始查询"
        '
        'Button2入库_本周入库
        '
        Me.Button2入库_本周入库.Location = New System.Drawing.Point(87, 40)
        Me.Button2入库_本周入库.Size = New System.Drawing.Size(75, 23)
        Me.Button2入库_本周入库.Text = "本周入库"
        Me.Button2入库_本周入库.UseVisualStyleBackColor = True
        Me.Button2入库_本周入库.Name = "Button2入库_本周入库"
        '
        'Button2入库_本月入库
        '
        Me.Button2入库_本月入库.Location = New System.Drawing.Point(168, 40)
        Me.Button2入库_本月入库.Size = New System.Drawing.Size(75, 23)
        Me.Button2入库_本月入库.Text = "本月入库"
        Me.Button2入库_本月入库.UseVisualStyleBackColor = True
        Me.Button2入库_本月入库.Name = "Button2入库_本月入库"
        '
        'Button2入库_新增入库
        '
        Me.Button2入库_新增入库.Location = New System.Drawing.Point(789, 6)
        Me.Button2入库_新增入库.Size = New System.Drawing.Size(75, 23)
        Me.Button2入库_新增入库.Text = "新增入库"
        Me.Button2入库_新增入库.UseVisualStyleBackColor = True
        Me.Button2入库_新增入库.Name = "Button2入库_新增入库"
        '
        'Button1入库信息
        '
        Me.Button1入库信息.Controls.Add(Me.PictureBox1入库信息关闭)
        Me.Button1入库信息.Size = New System.Drawing.Size(120, 30)
        Me.Button1入库信息.Text = "客户列表"
        Me.Button1入库信息.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1入库信息.UseVisualStyleBackColor = True
        Me.Button1入库信息.Visible = False
        Me.Button1入库信息.Name = "Button1入库信息"
        '
        'PictureBox1入库信息关闭
        '
        Me.PictureBox1入库信息关闭.Location = New System.Drawing.Point(100, 8)
        Me.PictureBox1入库信息关闭.Size = New System.Drawing.Size(14, 14)
        Me.PictureBox1入库信息关闭.BackColor = System.Drawing.Color.IndianRed
        Me.PictureBox1入库信息关闭.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1入库信息关闭.Visible = False
        Me.PictureBox1入库信息关闭.Name = "PictureBox1入库信息关闭"
        '
        'Button1出库信息
        '
        Me.Button1出库信息.Size = New System.Drawing.Size(120, 30)
        Me.Button1出库信息.Text = "出库信息"
        Me.Button1出库信息.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1出库信息.UseVisualStyleBackColor = True
        Me.Button1出库信息.Visible = False
        Me.Button1出库信息.Name = "Button1出库信息"
        '
        'Button1进出汇总
        '
        Me.Button1进出汇总.Size = New System.Drawing.Size(120, 30)
        Me.Button1进出汇总.Text = "进出汇总"
        Me.Button1进出汇总.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1进出汇总.UseVisualStyleBackColor = True
        Me.Button1进出汇总.Visible = False
        Me.Button1进出汇总.Name = "Button1进出汇总"
        '
        'ToolStripButton1进出汇总
        '
        Me.ToolStripButton1进出汇总.Text = "进出汇总"
        Me.ToolStripButton1进出汇总.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.ToolStripButton1进出汇总.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton1进出汇总.Name = "ToolStripButton1进出汇总"
        '
        'ToolStripButton1库存报警
        '
        Me.ToolStripButton1库存报警.Text = "库存报警"
        Me.ToolStripButton1库存报警.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.ToolStripButton1库存报警.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton1库存报警.Name = "ToolStripButton1库存报警"
        '
        'TabPage1库存报警
        '
        Me.TabPage1库存报警.Controls.Add(Me.Panel1库存报警)
        Me.TabPage1库存报警.Text = "库存报警"
        Me.TabPage1库存报警.UseVisualStyleBackColor = True
        Me.TabPage1库存报警.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1库存报警.Name = "TabPage1库存报警"
        '
        'Button1库存报警
        '
        Me.Button1库存报警.Size = New System.Drawing.Size(120, 30)
        Me.Button1库存报警.Text = "库存报警"
        Me.Button1库存报警.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1库存报警.UseVisualStyleBackColor = True
        Me.Button1库存报警.Visible = False
        Me.Button1库存报警.Name = "Button1库存报警"
        '
        'Panel1库存报警
        '
        Me.Panel1库存报警.Controls.Add(Me.DataGridView1库存报警)
        Me.Panel1库存报警.Controls.Add(Me.DataGridView1库存报警合计)
        Me.Panel1库存报警.Controls.Add(Me.DataGridView2分类)
        Me.Panel1库存报警.Controls.Add(Me.Panel1分页)
        Me.Panel1库存报警.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1库存报警.Name = "Panel1库存报警"
        '
        'DataGridView1库存报警
        '
        Me.DataGridView1库存报警.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1商品ID, Me.Column1编号, Me.Column1名称, Me.Column1助记码, Me.Column1分类, Me.Column1规格, Me.Column1库存, Me.Column1报警数, Me.Column1单位, Me.Column1单价, Me.Column1出库价, Me.Column1条码, Me.Column1备注, Me.Column1自定义1, Me.Column1自定义2, Me.Column1自定义3, Me.Column1自定义4, Me.Column1自定义5, Me.Column1自定义6})
        Me.DataGridView1库存报警.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1库存报警.ReadOnly = True
        Me.DataGridView1库存报警.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1库存报警.AllowUserToAddRows = False
        Me.DataGridView1库存报警.AllowUserToDeleteRows = False
        Me.DataGridView1库存报警.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1库存报警.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1库存报警.RowHeadersWidth = 30
        Me.DataGridView1库存报警.RowTemplate.Height = 23
        Me.DataGridView1库存报警.ContextMenuStrip = Me.ContextMenuStrip1报警入库
        Me.DataGridView1库存报警.Name = "DataGridView1库存报警"
        '
        'DataGridView2分类
        '
        Me.DataGridView2分类.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1分类id, Me.Column1分类名称})
        Me.DataGridView2分类.Dock = System.Windows.Forms.DockStyle.Left
        Me.DataGridView2分类.Size = New System.Drawing.Size(180, 400)
        Me.DataGridView2分类.Visible = False
        Me.DataGridView2分类.AllowUserToAddRows = False
        Me.DataGridView2分类.AllowUserToDeleteRows = False
        Me.DataGridView2分类.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView2分类.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2分类.RowHeadersWidth = 30
        Me.DataGridView2分类.RowTemplate.Height = 23
        Me.DataGridView2分类.Name = "DataGridView2分类"
        '
        'Column1分类id
        '
        Me.Column1分类id.Name = "Column1分类id"
        Me.Column1分类id.HeaderText = "分类id"
        '
        'Column1分类名称
        '
        Me.Column1分类名称.Name = "Column1分类名称"
        Me.Column1分类名称.HeaderText = "分类名称"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(6, 11)
        Me.Label3.AutoSize = True
        Me.Label3.Text = "查找条件"
        Me.Label3.Name = "Label3"
        '
        'TextBox1库存报警查找条件
        '
        Me.TextBox1库存报警查找条件.Location = New System.Drawing.Point(68, 6)
        Me.TextBox1库存报警查找条件.Size = New System.Drawing.Size(180, 23)
        Me.TextBox1库存报警查找条件.ForeColor = System.Drawing.Color.Gray
        Me.TextBox1库存报警查找条件.Name = "TextBox1库存报警查找条件"
        '
        'ComboBox1库存报警分类
        '
        Me.ComboBox1库存报警分类.Location = New System.Drawing.Point(254, 6)
        Me.ComboBox1库存报警分类.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox1库存报警分类.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1库存报警分类.Name = "ComboBox1库存报警分类"
        '
        'Button2库存报警开始查找
        '
        Me.Button2库存报警开始查找.Location = New System.Drawing.Point(506, 6)
        Me.Button2库存报警开始查找.Size = New System.Drawing.Size(75, 23)
        Me.Button2库存报警开始查找.Text = "开始查找"
        Me.Button2库存报警开始查找.UseVisualStyleBackColor = True
        Me.Button2库存报警开始查找.Name = "Button2库存报警开始查找"
        '
        'ContextMenuStrip1报警入库
        '
        Me.ContextMenuStrip1报警入库.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.入库ToolStripMenuItem})
        Me.ContextMenuStrip1报警入库.Name = "ContextMenuStrip1报警入库"
        '
        '入库ToolStripMenuItem
        '
        Me.入库ToolStripMenuItem.Text = "入库"
        Me.入库ToolStripMenuItem.Name = "入库ToolStripMenuItem"
        '
        'PictureBox1导航背景
        '
        Me.PictureBox1导航背景.Controls.Add(Me.PictureBox1导航动态蝴蝶)
        Me.PictureBox1导航背景.Controls.Add(Me.PictureBox1欢迎使用)
        Me.PictureBox1导航背景.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1导航背景.Size = New System.Drawing.Size(250, 600)
        Me.PictureBox1导航背景.BackColor = System.Drawing.Color.SteelBlue
        Me.PictureBox1导航背景.Name = "PictureBox1导航背景"
        '
        'PictureBox1导航动态蝴蝶
        '
        Me.PictureBox1导航动态蝴蝶.Location = New System.Drawing.Point(165, 15)
        Me.PictureBox1导航动态蝴蝶.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1导航动态蝴蝶.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1导航动态蝴蝶.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1导航动态蝴蝶.Name = "PictureBox1导航动态蝴蝶"
        '
        'Label1导航标题
        '
        Me.Label1导航标题.AutoSize = True
        Me.Label1导航标题.Font = New System.Drawing.Font("微软雅黑", 18.0!, System.Drawing.FontStyle.Bold)
        Me.Label1导航标题.Location = New System.Drawing.Point(20, 10)
        Me.Label1导航标题.Text = ""
        Me.Label1导航标题.Name = "Label1导航标题"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label单又好)
        Me.Panel1.Controls.Add(Me.Label简)
        Me.Panel1.Controls.Add(Me.Labele用)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Size = New System.Drawing.Size(800, 40)
        Me.Panel1.Name = "Panel1"
        '
        'Label单又好
        '
        Me.Label单又好.AutoSize = True
        Me.Label单又好.Location = New System.Drawing.Point(20, 12)
        Me.Label单又好.Text = ""
        Me.Label单又好.Name = "Label单又好"
        '
        'Label简
        '
        Me.Label简.AutoSize = True
        Me.Label简.Location = New System.Drawing.Point(140, 12)
        Me.Label简.Text = ""
        Me.Label简.Name = "Label简"
        '
        'Labele用
        '
        Me.Labele用.AutoSize = True
        Me.Labele用.Location = New System.Drawing.Point(260, 12)
        Me.Labele用.Text = ""
        Me.Labele用.Name = "Labele用"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(380, 12)
        Me.Label4.Text = ""
        Me.Label4.Name = "Label4"
        '
        'ToolStripButton1库存盘点
        '
        Me.ToolStripButton1库存盘点.Text = "库存盘点"
        Me.ToolStripButton1库存盘点.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.ToolStripButton1库存盘点.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton1库存盘点.Name = "ToolStripButton1库存盘点"
        '
        'TabPage1库存盘点
        '
        Me.TabPage1库存盘点.Controls.Add(Me.Panel2库存盘点)
        Me.TabPage1库存盘点.Text = "库存盘点"
        Me.TabPage1库存盘点.UseVisualStyleBackColor = True
        Me.TabPage1库存盘点.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1库存盘点.Name = "TabPage1库存盘点"
        '
        'Button1库存盘点
        '
        Me.Button1库存盘点.Size = New System.Drawing.Size(120, 30)
        Me.Button1库存盘点.Text = "库存盘点"
        Me.Button1库存盘点.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1库存盘点.UseVisualStyleBackColor = True
        Me.Button1库存盘点.Visible = False
        Me.Button1库存盘点.Name = "Button1库存盘点"
        '
        'Panel2库存盘点
        '
        Me.Panel2库存盘点.Controls.Add(Me.Panel2库存盘点DGV)
        Me.Panel2库存盘点.Controls.Add(Me.Panel3)
        Me.Panel2库存盘点.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2库存盘点.Name = "Panel2库存盘点"
        '
        'Panel2库存盘点DGV
        '
        Me.Panel2库存盘点DGV.Controls.Add(Me.DataGridView1库存盘点)
        Me.Panel2库存盘点DGV.Controls.Add(Me.DataGridView1库存盘点合计)
        Me.Panel2库存盘点DGV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2库存盘点DGV.Name = "Panel2库存盘点DGV"
        '
        'DataGridView1库存盘点
        '
        Me.DataGridView1库存盘点.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1盘点_商品id, Me.Column1盘点_编号, Me.Column1盘点_名称, Me.Column1盘点_助记码, Me.Column1盘点_分类, Me.Column1盘点_规格, Me.Column1盘点_上月库存, Me.Column1盘点_本月出库, Me.Column1盘点_本月入库, Me.Column1盘点_库存, Me.Column1盘点_报警数, Me.Column1盘点_单位, Me.Column1盘点_单价, Me.Column1盘点_出库价, Me.Column1盘点_库存小计, Me.Column1盘点_条码, Me.Column1盘点_备注, Me.Column1盘点_自定义1, Me.Column1盘点_自定义2, Me.Column1盘点_自定义3, Me.Column1盘点_自定义4, Me.Column1盘点_自定义5, Me.Column1盘点_自定义6})
        Me.DataGridView1库存盘点.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1库存盘点.ReadOnly = True
        Me.DataGridView1库存盘点.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1库存盘点.AllowUserToAddRows = False
        Me.DataGridView1库存盘点.AllowUserToDeleteRows = False
        Me.DataGridView1库存盘点.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1库存盘点.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1库存盘点.RowHeadersWidth = 30
        Me.DataGridView1库存盘点.RowTemplate.Height = 23
        Me.DataGridView1库存盘点.ContextMenuStrip = Me.ContextMenuStrip1盘点
        Me.DataGridView1库存盘点.Name = "DataGridView1库存盘点"
        '
        'Button1本周盘点
        '
        Me.Button1本周盘点.Location = New System.Drawing.Point(6, 38)
        Me.Button1本周盘点.Size = New System.Drawing.Size(75, 23)
        Me.Button1本周盘点.Text = "本周盘点"
        Me.Button1本周盘点.UseVisualStyleBackColor = True
        Me.Button1本周盘点.Name = "Button1本周盘点"
        '
        'Button1本月盘点
        '
        Me.Button1本月盘点.Location = New System.Drawing.Point(87, 38)
        Me.Button1本月盘点.Size = New System.Drawing.Size(75, 23)
        Me.Button1本月盘点.Text = "本月盘点"
        Me.Button1本月盘点.UseVisualStyleBackColor = True
        Me.Button1本月盘点.Name = "Button1本月盘点"
        '
        'Button1本季盘点
        '
        Me.Button1本季盘点.Location = New System.Drawing.Point(168, 38)
        Me.Button1本季盘点.Size = New System.Drawing.Size(75, 23)
        Me.Button1本季盘点.Text = "本季盘点"
        Me.Button1本季盘点.UseVisualStyleBackColor = True
        Me.Button1本季盘点.Name = "Button1本季盘点"
        '
        'Button1本年盘点
        '
        Me.Button1本年盘点.Location = New System.Drawing.Point(249, 38)
        Me.Button1本年盘点.Size = New System.Drawing.Size(75, 23)
        Me.Button1本年盘点.Text = "本年盘点"
        Me.Button1本年盘点.UseVisualStyleBackColor = True
        Me.Button1本年盘点.Name = "Button1本年盘点"
        '
        'TextBox1盘点商品名称
        '
        Me.TextBox1盘点商品名称.Location = New System.Drawing.Point(68, 6)
        Me.TextBox1盘点商品名称.Size = New System.Drawing.Size(160, 23)
        Me.TextBox1盘点商品名称.ForeColor = System.Drawing.Color.Gray
        Me.TextBox1盘点商品名称.Name = "TextBox1盘点商品名称"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(6, 11)
        Me.Label5.AutoSize = True
        Me.Label5.Text = "商品名称"
        Me.Label5.Name = "Label5"
        '
        'Button1开始盘点搜索
        '
        Me.Button1开始盘点搜索.Location = New System.Drawing.Point(738, 6)
        Me.Button1开始盘点搜索.Size = New System.Drawing.Size(75, 23)
        Me.Button1开始盘点搜索.Text = "开始搜索"
        Me.Button1开始盘点搜索.UseVisualStyleBackColor = True
        Me.Button1开始盘点搜索.Name = "Button1开始盘点搜索"
        '
        'ComboBox1盘点分类
        '
        Me.ComboBox1盘点分类.Location = New System.Drawing.Point(234, 6)
        Me.ComboBox1盘点分类.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox1盘点分类.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1盘点分类.Name = "ComboBox1盘点分类"
        '
        'DateTimePicker1盘点开始时间
        '
        Me.DateTimePicker1盘点开始时间.Location = New System.Drawing.Point(486, 6)
        Me.DateTimePicker1盘点开始时间.Size = New System.Drawing.Size(120, 23)
        Me.DateTimePicker1盘点开始时间.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker1盘点开始时间.ShowCheckBox = True
        Me.DateTimePicker1盘点开始时间.Checked = False
        Me.DateTimePicker1盘点开始时间.Name = "DateTimePicker1盘点开始时间"
        '
        'DateTimePicker1盘点结束时间
        '
        Me.DateTimePicker1盘点结束时间.Location = New System.Drawing.Point(612, 6)
        Me.DateTimePicker1盘点结束时间.Size = New System.Drawing.Size(120, 23)
        Me.DateTimePicker1盘点结束时间.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker1盘点结束时间.ShowCheckBox = True
        Me.DateTimePicker1盘点结束时间.Checked = False
        Me.DateTimePicker1盘点结束时间.Name = "DateTimePicker1盘点结束时间"
        '
        'Button1打印表单
        '
        Me.Button1打印表单.Location = New System.Drawing.Point(411, 38)
        Me.Button1打印表单.Size = New System.Drawing.Size(75, 23)
        Me.Button1打印表单.Text = "打印表单"
        Me.Button1打印表单.UseVisualStyleBackColor = True
        Me.Button1打印表单.Name = "Button1打印表单"
        '
        'Button1盘点导出Execl
        '
        Me.Button1盘点导出Execl.Location = New System.Drawing.Point(492, 38)
        Me.Button1盘点导出Execl.Size = New System.Drawing.Size(80, 23)
        Me.Button1盘点导出Execl.Text = "导出Excel"
        Me.Button1盘点导出Execl.UseVisualStyleBackColor = True
        Me.Button1盘点导出Execl.Name = "Button1盘点导出Execl"
        '
        'Button1入库Execl导出
        '
        Me.Button1入库Execl导出.Location = New System.Drawing.Point(122, 5)
        Me.Button1入库Execl导出.Size = New System.Drawing.Size(85, 23)
        Me.Button1入库Execl导出.Text = "导出Excel"
        Me.Button1入库Execl导出.UseVisualStyleBackColor = True
        Me.Button1入库Execl导出.Name = "Button1入库Execl导出"
        '
        'Button2入库打印DGV
        '
        Me.Button2入库打印DGV.Location = New System.Drawing.Point(359, 5)
        Me.Button2入库打印DGV.Size = New System.Drawing.Size(75, 23)
        Me.Button2入库打印DGV.Text = "打印"
        Me.Button2入库打印DGV.UseVisualStyleBackColor = True
        Me.Button2入库打印DGV.Name = "Button2入库打印DGV"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(668, 6)
        Me.Button1.Size = New System.Drawing.Size(80, 23)
        Me.Button1.Text = "导出Excel"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Name = "Button1"
        '
        'Button2报警打印
        '
        Me.Button2报警打印.Location = New System.Drawing.Point(754, 6)
        Me.Button2报警打印.Size = New System.Drawing.Size(75, 23)
        Me.Button2报警打印.Text = "打印"
        Me.Button2报警打印.UseVisualStyleBackColor = True
        Me.Button2报警打印.Name = "Button2报警打印"
        '
        'NotifyIcon1
        '
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(400, 8)
        Me.Label8.Text = ""
        Me.Label8.Name = "Label8"
        '
        'ToolStripStatusLabel1振剑软件
        '
        Me.ToolStripStatusLabel1振剑软件.Text = "振剑软件"
        Me.ToolStripStatusLabel1振剑软件.IsLink = True
        Me.ToolStripStatusLabel1振剑软件.Name = "ToolStripStatusLabel1振剑软件"
        '
        'ToolStripStatusLabel1硬盘号
        '
        Me.ToolStripStatusLabel1硬盘号.Text = "机器码："
        Me.ToolStripStatusLabel1硬盘号.IsLink = True
        Me.ToolStripStatusLabel1硬盘号.Name = "ToolStripStatusLabel1硬盘号"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Spring = True
        Me.ToolStripStatusLabel1.Text = ""
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        '
        'Label版本
        '
        Me.Label版本.AutoSize = True
        Me.Label版本.Location = New System.Drawing.Point(0, 0)
        Me.Label版本.Text = Application.ProductVersion
        Me.Label版本.Visible = False
        Me.Label版本.Name = "Label版本"
        '
        'WebBrowser1tj
        '
        Me.WebBrowser1tj.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1tj.Size = New System.Drawing.Size(20, 20)
        Me.WebBrowser1tj.Visible = False
        Me.WebBrowser1tj.ScriptErrorsSuppressed = True
        Me.WebBrowser1tj.Name = "WebBrowser1tj"
        '
        'ToolStripStatusLabel1公告
        '
        Me.ToolStripStatusLabel1公告.Text = ""
        Me.ToolStripStatusLabel1公告.IsLink = True
        Me.ToolStripStatusLabel1公告.Name = "ToolStripStatusLabel1公告"
        '
        'WebBrowser1ad1
        '
        Me.WebBrowser1ad1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1ad1.Size = New System.Drawing.Size(20, 20)
        Me.WebBrowser1ad1.Visible = False
        Me.WebBrowser1ad1.ScriptErrorsSuppressed = True
        Me.WebBrowser1ad1.Name = "WebBrowser1ad1"
        '
        'PictureBox1小鸟
        '
        Me.PictureBox1小鸟.Location = New System.Drawing.Point(35, 53)
        Me.PictureBox1小鸟.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1小鸟.BackColor = System.Drawing.Color.LightSkyBlue
        Me.PictureBox1小鸟.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1小鸟.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1小鸟.Name = "PictureBox1小鸟"
        '
        'Label9小鸟提示
        '
        Me.Label9小鸟提示.AutoSize = True
        Me.Label9小鸟提示.BackColor = System.Drawing.Color.LightYellow
        Me.Label9小鸟提示.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9小鸟提示.Location = New System.Drawing.Point(90, 262)
        Me.Label9小鸟提示.Text = "点击小鸟安装日期控件"
        Me.Label9小鸟提示.Visible = False
        Me.Label9小鸟提示.Name = "Label9小鸟提示"
        '
        'ToolStripStatusLabel2联系我们
        '
        Me.ToolStripStatusLabel2联系我们.Text = "微博"
        Me.ToolStripStatusLabel2联系我们.IsLink = True
        Me.ToolStripStatusLabel2联系我们.Name = "ToolStripStatusLabel2联系我们"
        '
        'ToolStripStatusLabel1数据库
        '
        Me.ToolStripStatusLabel1数据库.Text = "数据库"
        Me.ToolStripStatusLabel1数据库.IsLink = True
        Me.ToolStripStatusLabel1数据库.Name = "ToolStripStatusLabel1数据库"
        '
        'ToolStripButton1程序设置
        '
        Me.ToolStripButton1程序设置.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.程序设置ToolStripMenuItem, Me.数据库备份ToolStripMenuItem, Me.数据备份到U盘ToolStripMenuItem, Me.输入注册码ToolStripMenuItem, Me.ToolStripMenuItem4, Me.发票记录管理ToolStripMenuItem, Me.订单合并ToolStripMenuItem, Me.即将过期商品ToolStripMenuItem, Me.ToolStripMenuItem5, Me.自定义费用ToolStripMenuItem, Me.ToolStripMenuItem7, Me.好用快递单打印软件快递单打印真方便ToolStripMenuItem})
        Me.ToolStripButton1程序设置.Text = "程序设置"
        Me.ToolStripButton1程序设置.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.ToolStripButton1程序设置.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton1程序设置.Name = "ToolStripButton1程序设置"
        '
        '程序设置ToolStripMenuItem
        '
        Me.程序设置ToolStripMenuItem.Text = "程序设置"
        Me.程序设置ToolStripMenuItem.Name = "程序设置ToolStripMenuItem"
        '
        '数据库备份ToolStripMenuItem
        '
        Me.数据库备份ToolStripMenuItem.Text = "数据库备份"
        Me.数据库备份ToolStripMenuItem.Name = "数据库备份ToolStripMenuItem"
        '
        'Label1日期
        '
        Me.Label1日期.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1日期.AutoSize = True
        Me.Label1日期.Location = New System.Drawing.Point(600, 60)
        Me.Label1日期.Text = ""
        Me.Label1日期.Name = "Label1日期"
        '
        '输入注册码ToolStripMenuItem
        '
        Me.输入注册码ToolStripMenuItem.Text = "输入注册码"
        Me.输入注册码ToolStripMenuItem.Name = "输入注册码ToolStripMenuItem"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Size = New System.Drawing.Size(800, 30)
        Me.Panel2.Name = "Panel2"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(20, 8)
        Me.Label9.Text = ""
        Me.Label9.Name = "Label9"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(200, 8)
        Me.Label10.Text = ""
        Me.Label10.Name = "Label10"
        '
        'PictureBox1欢迎使用
        '
        Me.PictureBox1欢迎使用.Controls.Add(Me.PictureBox1小鸟)
        Me.PictureBox1欢迎使用.Location = New System.Drawing.Point(-5, 209)
        Me.PictureBox1欢迎使用.Size = New System.Drawing.Size(255, 120)
        Me.PictureBox1欢迎使用.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1欢迎使用.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1欢迎使用.Name = "PictureBox1欢迎使用"
        '
        'ListBox1产品
        '
        Me.ListBox1产品.Location = New System.Drawing.Point(0, 0)
        Me.ListBox1产品.Size = New System.Drawing.Size(120, 40)
        Me.ListBox1产品.Visible = False
        Me.ListBox1产品.Name = "ListBox1产品"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(669, 38)
        Me.Button2.Size = New System.Drawing.Size(85, 23)
        Me.Button2.Text = "创建测试表"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        Me.Button2.Name = "Button2"
        '
        'PictureBox1进度条
        '
        Me.PictureBox1进度条.Size = New System.Drawing.Size(200, 40)
        Me.PictureBox1进度条.Location = New System.Drawing.Point(520, 300)
        Me.PictureBox1进度条.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1进度条.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1进度条.Visible = False
        Me.PictureBox1进度条.Name = "PictureBox1进度条"
        '
        'Panel1入库底部工具
        '
        Me.Panel1入库底部工具.Controls.Add(Me.ComboBox1出入库导出Excel)
        Me.Panel1入库底部工具.Controls.Add(Me.Button1入库Execl导出)
        Me.Panel1入库底部工具.Controls.Add(Me.CheckBox1出入库_同时导出详细数据)
        Me.Panel1入库底部工具.Controls.Add(Me.Button2入库打印DGV)
        Me.Panel1入库底部工具.Controls.Add(Me.Button1打印当前订单及商品信息)
        Me.Panel1入库底部工具.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1入库底部工具.Size = New System.Drawing.Size(1000, 34)
        Me.Panel1入库底部工具.Name = "Panel1入库底部工具"
        '
        'DataGridView1入库商品列表
        '
        Me.DataGridView1入库商品列表.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1入库商品方式_序号, Me.Column1入库商品方式_标记, Me.Column1入库商品方式_时间, Me.Column1入库商品方式_商品图片, Me.Column1入库商品方式_商品图片2, Me.Column1入库商品方式_商品名称, Me.Column1入库商品方式_助记码, Me.Column1入库商品方式_商品编码, Me.Column1入库商品方式_数量, Me.Column1入库商品方式_价格, Me.Column1入库商品方式_总额, Me.Column1入库商品方式_单位, Me.Column1入库商品方式_规格, Me.Column1入库商品方式_进出料人, Me.Column1入库商品方式_项目名称, Me.Column1入库商品方式_合同编号, Me.Column1入库商品方式_备注, Me.Column1入库商品方式_数据库id, Me.Column1入库商品方式_fuid, Me.Column1入库商品方式_产品ID, Me.Column1入库商品方式_自定义1, Me.Column1入库商品方式_自定义2, Me.Column1入库商品方式_自定义3, Me.Column1入库商品方式_自定义4, Me.Column1入库商品方式_自定义5, Me.Column1入库商品方式_自定义6})
        Me.DataGridView1入库商品列表.Columns.Add("file_goodsclass", "分类")
        Me.DataGridView1入库商品列表.Columns.Add("原名称", "类别")
        Me.DataGridView1入库商品列表.Columns.Add("产品名称列", "供应商")
        Me.DataGridView1入库商品列表.Columns.Add("file_SupplierName", "供应商名称")
        Me.DataGridView1入库商品列表.Columns.Add("file_khkh_code", "客户编号")
        Me.DataGridView1入库商品列表.Columns.Add("型号", "型号")
        Me.DataGridView1入库商品列表.Columns.Add("file_amount", "件数")
        Me.DataGridView1入库商品列表.Columns.Add("file_PackingAmount", "包装数量")
        Me.DataGridView1入库商品列表.Columns.Add("file_ActualWeight", "重量")
        Me.DataGridView1入库商品列表.Columns.Add("file_ActualL", "长")
        Me.DataGridView1入库商品列表.Columns.Add("file_ActualW", "宽")
        Me.DataGridView1入库商品列表.Columns.Add("file_ActualHe", "高")
        Me.DataGridView1入库商品列表.Columns.Add("file_Productdate", "生产日期")
        Me.DataGridView1入库商品列表.Columns.Add("file_Periodvalidity", "有效期")
        Me.DataGridView1入库商品列表.Columns.Add("file_ysfs", "运输方式")
        Me.DataGridView1入库商品列表.Columns.Add("file_storefloor", "仓位")
        Me.DataGridView1入库商品列表.Columns.Add("file_indate", "入库时间")
        Me.DataGridView1入库商品列表.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1入库商品列表.ReadOnly = True
        Me.DataGridView1入库商品列表.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1入库商品列表.AllowUserToAddRows = False
        Me.DataGridView1入库商品列表.AllowUserToDeleteRows = False
        Me.DataGridView1入库商品列表.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1入库商品列表.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1入库商品列表.RowHeadersWidth = 30
        Me.DataGridView1入库商品列表.RowTemplate.Height = 23
        Me.DataGridView1入库商品列表.ContextMenuStrip = Me.ContextMenuStrip1出入库右键
        Me.DataGridView1入库商品列表.Name = "DataGridView1入库商品列表"
        '
        'TabControl1入库选项卡
        '
        Me.TabControl1入库选项卡.Controls.Add(Me.TabPage1按客户方式查看)
        Me.TabControl1入库选项卡.Controls.Add(Me.TabPage1按商品方式查看)
        Me.TabControl1入库选项卡.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1入库选项卡.Name = "TabControl1入库选项卡"
        '
        'TabPage1按客户方式查看
        '
        Me.TabPage1按客户方式查看.Controls.Add(Me.Panel1商品入库信息DGV框)
        Me.TabPage1按客户方式查看.Controls.Add(Me.Panel1入库工具条上)
        Me.TabPage1按客户方式查看.Text = "按客户方式查看"
        Me.TabPage1按客户方式查看.UseVisualStyleBackColor = True
        Me.TabPage1按客户方式查看.Name = "TabPage1按客户方式查看"
        '
        'TabPage1按商品方式查看
        '
        Me.TabPage1按商品方式查看.Controls.Add(Me.DataGridView1入库商品列表)
        Me.TabPage1按商品方式查看.Controls.Add(Me.DataGridView1入库商品列表_合计)
        Me.TabPage1按商品方式查看.Controls.Add(Me.Panel1入库商品方式查看搜索工具)
        Me.TabPage1按商品方式查看.Text = "按商品方式查看"
        Me.TabPage1按商品方式查看.UseVisualStyleBackColor = True
        Me.TabPage1按商品方式查看.Name = "TabPage1按商品方式查看"
        '
        'Panel1入库工具条上
        '
        Me.Panel1入库工具条上.Controls.Add(Me.Label1)
        Me.Panel1入库工具条上.Controls.Add(Me.TextBox1入库_查询条件)
        Me.Panel1入库工具条上.Controls.Add(Me.Label2)
        Me.Panel1入库工具条上.Controls.Add(Me.DateTimePicker1入库_查询时间1)
        Me.Panel1入库工具条上.Controls.Add(Me.DateTimePicker1入库_查询时间2)
        Me.Panel1入库工具条上.Controls.Add(Me.Label7)
        Me.Panel1入库工具条上.Controls.Add(Me.ComboBox付款状态)
        Me.Panel1入库工具条上.Controls.Add(Me.Button1入库_开始查询)
        Me.Panel1入库工具条上.Controls.Add(Me.Button2入库_新增入库)
        Me.Panel1入库工具条上.Controls.Add(Me.Button2入库_当天入库)
        Me.Panel1入库工具条上.Controls.Add(Me.Button2入库_本周入库)
        Me.Panel1入库工具条上.Controls.Add(Me.Button2入库_本月入库)
        Me.Panel1入库工具条上.Controls.Add(Me.Button2入库_本季入库)
        Me.Panel1入库工具条上.Controls.Add(Me.Button入库_今天)
        Me.Panel1入库工具条上.Controls.Add(Me.Button入库_昨天)
        Me.Panel1入库工具条上.Controls.Add(Me.Button入库_本周)
        Me.Panel1入库工具条上.Controls.Add(Me.Button入库_本月)
        Me.Panel1入库工具条上.Controls.Add(Me.Button入库_本季)
        Me.Panel1入库工具条上.Controls.Add(Me.Button入库_本年)
        Me.Panel1入库工具条上.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1入库工具条上.Size = New System.Drawing.Size(1000, 72)
        Me.Panel1入库工具条上.Name = "Panel1入库工具条上"
        '
        'Panel1入库商品方式查看搜索工具
        '
        Me.Panel1入库商品方式查看搜索工具.Controls.Add(Me.Label11)
        Me.Panel1入库商品方式查看搜索工具.Controls.Add(Me.TextBox1入库商品方式搜索条件)
        Me.Panel1入库商品方式查看搜索工具.Controls.Add(Me.Label6)
        Me.Panel1入库商品方式查看搜索工具.Controls.Add(Me.ComboBox1出入库分类商品方式)
        Me.Panel1入库商品方式查看搜索工具.Controls.Add(Me.Label12)
        Me.Panel1入库商品方式查看搜索工具.Controls.Add(Me.DateTimePicker1入库商品方式搜索日期1)
        Me.Panel1入库商品方式查看搜索工具.Controls.Add(Me.DateTimePicker1入库商品方式搜索日期2)
        Me.Panel1入库商品方式查看搜索工具.Controls.Add(Me.Button1入库商品方式开始搜索)
        Me.Panel1入库商品方式查看搜索工具.Controls.Add(Me.CheckBox1显示产品图片)
        Me.Panel1入库商品方式查看搜索工具.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1入库商品方式查看搜索工具.Size = New System.Drawing.Size(1000, 36)
        Me.Panel1入库商品方式查看搜索工具.Name = "Panel1入库商品方式查看搜索工具"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(6, 11)
        Me.Label11.AutoSize = True
        Me.Label11.Text = "搜索条件"
        Me.Label11.Name = "Label11"
        '
        'TextBox1入库商品方式搜索条件
        '
        Me.TextBox1入库商品方式搜索条件.Location = New System.Drawing.Point(68, 6)
        Me.TextBox1入库商品方式搜索条件.Size = New System.Drawing.Size(200, 23)
        Me.TextBox1入库商品方式搜索条件.ForeColor = System.Drawing.Color.Gray
        Me.TextBox1入库商品方式搜索条件.Name = "TextBox1入库商品方式搜索条件"
        '
        'Button1入库商品方式开始搜索
        '
        Me.Button1入库商品方式开始搜索.Location = New System.Drawing.Point(740, 6)
        Me.Button1入库商品方式开始搜索.Size = New System.Drawing.Size(75, 23)
        Me.Button1入库商品方式开始搜索.Text = "开始搜索"
        Me.Button1入库商品方式开始搜索.UseVisualStyleBackColor = True
        Me.Button1入库商品方式开始搜索.Name = "Button1入库商品方式开始搜索"
        '
        'DateTimePicker1入库商品方式搜索日期2
        '
        Me.DateTimePicker1入库商品方式搜索日期2.Location = New System.Drawing.Point(614, 6)
        Me.DateTimePicker1入库商品方式搜索日期2.Size = New System.Drawing.Size(120, 23)
        Me.DateTimePicker1入库商品方式搜索日期2.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker1入库商品方式搜索日期2.ShowCheckBox = True
        Me.DateTimePicker1入库商品方式搜索日期2.Checked = False
        Me.DateTimePicker1入库商品方式搜索日期2.Name = "DateTimePicker1入库商品方式搜索日期2"
        '
        'DateTimePicker1入库商品方式搜索日期1
        '
        Me.DateTimePicker1入库商品方式搜索日期1.Location = New System.Drawing.Point(488, 6)
        Me.DateTimePicker1入库商品方式搜索日期1.Size = New System.Drawing.Size(120, 23)
        Me.DateTimePicker1入库商品方式搜索日期1.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker1入库商品方式搜索日期1.ShowCheckBox = True
        Me.DateTimePicker1入库商品方式搜索日期1.Checked = False
        Me.DateTimePicker1入库商品方式搜索日期1.Name = "DateTimePicker1入库商品方式搜索日期1"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(454, 11)
        Me.Label12.AutoSize = True
        Me.Label12.Text = "日期"
        Me.Label12.Name = "Label12"
        '
        'ToolStripButton1客户中心
        '
        Me.ToolStripButton1客户中心.Text = "客户中心"
        Me.ToolStripButton1客户中心.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.ToolStripButton1客户中心.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton1客户中心.Name = "ToolStripButton1客户中心"
        '
        'Panel1分页
        '
        Me.Panel1分页.Controls.Add(Me.Label3)
        Me.Panel1分页.Controls.Add(Me.TextBox1库存报警查找条件)
        Me.Panel1分页.Controls.Add(Me.ComboBox1库存报警分类)
        Me.Panel1分页.Controls.Add(Me.CheckBox1报警_包含子分类)
        Me.Panel1分页.Controls.Add(Me.Button2库存报警开始查找)
        Me.Panel1分页.Controls.Add(Me.Button1库存报警_加载全部)
        Me.Panel1分页.Controls.Add(Me.Button1)
        Me.Panel1分页.Controls.Add(Me.Button2报警打印)
        Me.Panel1分页.Controls.Add(Me.Label28)
        Me.Panel1分页.Controls.Add(Me.TextBox1报警_每页商品数)
        Me.Panel1分页.Controls.Add(Me.Button1报警_头页)
        Me.Panel1分页.Controls.Add(Me.Button1报警_上一页)
        Me.Panel1分页.Controls.Add(Me.Button1报警_下一页)
        Me.Panel1分页.Controls.Add(Me.Button1报警_尾页)
        Me.Panel1分页.Controls.Add(Me.Label1报警_页数统计)
        Me.Panel1分页.Controls.Add(Me.Label29)
        Me.Panel1分页.Controls.Add(Me.TextBox1报警_跳转)
        Me.Panel1分页.Controls.Add(Me.Button1报警_跳转)
        Me.Panel1分页.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1分页.Size = New System.Drawing.Size(1000, 68)
        Me.Panel1分页.Name = "Panel1分页"
        '
        'Button1报警_跳转
        '
        Me.Button1报警_跳转.Location = New System.Drawing.Point(582, 38)
        Me.Button1报警_跳转.Size = New System.Drawing.Size(50, 23)
        Me.Button1报警_跳转.Text = "跳转"
        Me.Button1报警_跳转.UseVisualStyleBackColor = True
        Me.Button1报警_跳转.Name = "Button1报警_跳转"
        '
        'TextBox1报警_跳转
        '
        Me.TextBox1报警_跳转.Location = New System.Drawing.Point(536, 38)
        Me.TextBox1报警_跳转.Size = New System.Drawing.Size(40, 23)
        Me.TextBox1报警_跳转.Name = "TextBox1报警_跳转"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(486, 43)
        Me.Label29.AutoSize = True
        Me.Label29.Text = "跳转到"
        Me.Label29.Name = "Label29"
        '
        'Label1报警_页数统计
        '
        Me.Label1报警_页数统计.Location = New System.Drawing.Point(370, 43)
        Me.Label1报警_页数统计.AutoSize = True
        Me.Label1报警_页数统计.Text = "1/共1页"
        Me.Label1报警_页数统计.Name = "Label1报警_页数统计"
        '
        'Button1报警_尾页
        '
        Me.Button1报警_尾页.Location = New System.Drawing.Point(314, 38)
        Me.Button1报警_尾页.Size = New System.Drawing.Size(50, 23)
        Me.Button1报警_尾页.Text = "尾页"
        Me.Button1报警_尾页.UseVisualStyleBackColor = True
        Me.Button1报警_尾页.Name = "Button1报警_尾页"
        '
        'Button1报警_下一页
        '
        Me.Button1报警_下一页.Location = New System.Drawing.Point(248, 38)
        Me.Button1报警_下一页.Size = New System.Drawing.Size(60, 23)
        Me.Button1报警_下一页.Text = "下一页"
        Me.Button1报警_下一页.UseVisualStyleBackColor = True
        Me.Button1报警_下一页.Name = "Button1报警_下一页"
        '
        'Button1报警_上一页
        '
        Me.Button1报警_上一页.Location = New System.Drawing.Point(182, 38)
        Me.Button1报警_上一页.Size = New System.Drawing.Size(60, 23)
        Me.Button1报警_上一页.Text = "上一页"
        Me.Button1报警_上一页.UseVisualStyleBackColor = True
        Me.Button1报警_上一页.Name = "Button1报警_上一页"
        '
        'Button1报警_头页
        '
        Me.Button1报警_头页.Location = New System.Drawing.Point(126, 38)
        Me.Button1报警_头页.Size = New System.Drawing.Size(50, 23)
        Me.Button1报警_头页.Text = "首页"
        Me.Button1报警_头页.UseVisualStyleBackColor = True
        Me.Button1报警_头页.Name = "Button1报警_头页"
        '
        'TextBox1报警_每页商品数
        '
        Me.TextBox1报警_每页商品数.Location = New System.Drawing.Point(80, 38)
        Me.TextBox1报警_每页商品数.Size = New System.Drawing.Size(40, 23)
        Me.TextBox1报警_每页商品数.Name = "TextBox1报警_每页商品数"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(6, 43)
        Me.Label28.AutoSize = True
        Me.Label28.Text = "每页商品数"
        Me.Label28.Name = "Label28"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.TextBox1盘点商品名称)
        Me.Panel3.Controls.Add(Me.ComboBox1盘点分类)
        Me.Panel3.Controls.Add(Me.CheckBox1盘点_包含子分类)
        Me.Panel3.Controls.Add(Me.DateTimePicker1盘点开始时间)
        Me.Panel3.Controls.Add(Me.DateTimePicker1盘点结束时间)
        Me.Panel3.Controls.Add(Me.Button1开始盘点搜索)
        Me.Panel3.Controls.Add(Me.Button1本周盘点)
        Me.Panel3.Controls.Add(Me.Button1本月盘点)
        Me.Panel3.Controls.Add(Me.Button1本季盘点)
        Me.Panel3.Controls.Add(Me.Button1本年盘点)
        Me.Panel3.Controls.Add(Me.Button1盘点_全部加载)
        Me.Panel3.Controls.Add(Me.Button1打印表单)
        Me.Panel3.Controls.Add(Me.Button1盘点导出Execl)
        Me.Panel3.Controls.Add(Me.Button1生成库存表)
        Me.Panel3.Controls.Add(Me.Button2)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.TextBox1盘点_每页商品数)
        Me.Panel3.Controls.Add(Me.Button1盘点_头页)
        Me.Panel3.Controls.Add(Me.Button1盘点_上一页)
        Me.Panel3.Controls.Add(Me.Button1盘点_下一页)
        Me.Panel3.Controls.Add(Me.Button1盘点_尾页)
        Me.Panel3.Controls.Add(Me.Label1盘点_页数统计)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.TextBox1盘点_跳转)
        Me.Panel3.Controls.Add(Me.Button1盘点_跳转)
        Me.Panel3.Controls.Add(Me.Label双击修正盘点库存提示)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Size = New System.Drawing.Size(1000, 100)
        Me.Panel3.Name = "Panel3"
        '
        'Button1盘点_跳转
        '
        Me.Button1盘点_跳转.Location = New System.Drawing.Point(582, 70)
        Me.Button1盘点_跳转.Size = New System.Drawing.Size(50, 23)
        Me.Button1盘点_跳转.Text = "跳转"
        Me.Button1盘点_跳转.UseVisualStyleBackColor = True
        Me.Button1盘点_跳转.Name = "Button1盘点_跳转"
        '
        'TextBox1盘点_跳转
        '
        Me.TextBox1盘点_跳转.Location = New System.Drawing.Point(536, 70)
        Me.TextBox1盘点_跳转.Size = New System.Drawing.Size(40, 23)
        Me.TextBox1盘点_跳转.Name = "TextBox1盘点_跳转"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(486, 75)
        Me.Label13.AutoSize = True
        Me.Label13.Text = "跳转到"
        Me.Label13.Name = "Label13"
        '
        'Label1盘点_页数统计
        '
        Me.Label1盘点_页数统计.Location = New System.Drawing.Point(370, 75)
        Me.Label1盘点_页数统计.AutoSize = True
        Me.Label1盘点_页数统计.Text = "1 / 1"
        Me.Label1盘点_页数统计.Name = "Label1盘点_页数统计"
        '
        'Button1盘点_尾页
        '
        Me.Button1盘点_尾页.Location = New System.Drawing.Point(314, 70)
        Me.Button1盘点_尾页.Size = New System.Drawing.Size(50, 23)
        Me.Button1盘点_尾页.Text = "尾页"
        Me.Button1盘点_尾页.UseVisualStyleBackColor = True
        Me.Button1盘点_尾页.Name = "Button1盘点_尾页"
        '
        'Button1盘点_下一页
        '
        Me.Button1盘点_下一页.Location = New System.Drawing.Point(248, 70)
        Me.Button1盘点_下一页.Size = New System.Drawing.Size(60, 23)
        Me.Button1盘点_下一页.Text = "下一页"
        Me.Button1盘点_下一页.UseVisualStyleBackColor = True
        Me.Button1盘点_下一页.Name = "Button1盘点_下一页"
        '
        'Button1盘点_上一页
        '
        Me.Button1盘点_上一页.Location = New System.Drawing.Point(182, 70)
        Me.Button1盘点_上一页.Size = New System.Drawing.Size(60, 23)
        Me.Button1盘点_上一页.Text = "上一页"
        Me.Button1盘点_上一页.UseVisualStyleBackColor = True
        Me.Button1盘点_上一页.Name = "Button1盘点_上一页"
        '
        'Button1盘点_头页
        '
        Me.Button1盘点_头页.Location = New System.Drawing.Point(126, 70)
        Me.Button1盘点_头页.Size = New System.Drawing.Size(50, 23)
        Me.Button1盘点_头页.Text = "首页"
        Me.Button1盘点_头页.UseVisualStyleBackColor = True
        Me.Button1盘点_头页.Name = "Button1盘点_头页"
        '
        'TextBox1盘点_每页商品数
        '
        Me.TextBox1盘点_每页商品数.Location = New System.Drawing.Point(80, 70)
        Me.TextBox1盘点_每页商品数.Size = New System.Drawing.Size(40, 23)
        Me.TextBox1盘点_每页商品数.Name = "TextBox1盘点_每页商品数"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(6, 75)
        Me.Label14.AutoSize = True
        Me.Label14.Text = "每页商品数"
        Me.Label14.Name = "Label14"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(274, 11)
        Me.Label6.AutoSize = True
        Me.Label6.Text = "分类"
        Me.Label6.Name = "Label6"
        '
        'ComboBox1出入库分类商品方式
        '
        Me.ComboBox1出入库分类商品方式.Location = New System.Drawing.Point(308, 6)
        Me.ComboBox1出入库分类商品方式.Size = New System.Drawing.Size(140, 20)
        Me.ComboBox1出入库分类商品方式.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1出入库分类商品方式.Name = "ComboBox1出入库分类商品方式"
        '
        'ContextMenuStrip1出入库右键
        '
        Me.ContextMenuStrip1出入库右键.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.查看订单ToolStripMenuItem, Me.ToolStripMenuItem1, Me.商品出入库历史记录ToolStripMenuItem, Me.ToolStripMenuItem2, Me.删除ToolStripMenuItem})
        Me.ContextMenuStrip1出入库右键.Name = "ContextMenuStrip1出入库右键"
        '
        '查看订单ToolStripMenuItem
        '
        Me.查看订单ToolStripMenuItem.Text = "查看订单"
        Me.查看订单ToolStripMenuItem.Name = "查看订单ToolStripMenuItem"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        '
        '商品出入库历史记录ToolStripMenuItem
        '
        Me.商品出入库历史记录ToolStripMenuItem.Text = "商品出入库历史记录"
        Me.商品出入库历史记录ToolStripMenuItem.Name = "商品出入库历史记录ToolStripMenuItem"
        '
        'Button2入库_当天入库
        '
        Me.Button2入库_当天入库.Location = New System.Drawing.Point(6, 40)
        Me.Button2入库_当天入库.Size = New System.Drawing.Size(75, 23)
        Me.Button2入库_当天入库.Text = "当天入库"
        Me.Button2入库_当天入库.UseVisualStyleBackColor = True
        Me.Button2入库_当天入库.Name = "Button2入库_当天入库"
        '
        'Button2入库_本季入库
        '
        Me.Button2入库_本季入库.Location = New System.Drawing.Point(249, 40)
        Me.Button2入库_本季入库.Size = New System.Drawing.Size(75, 23)
        Me.Button2入库_本季入库.Text = "本季入库"
        Me.Button2入库_本季入库.UseVisualStyleBackColor = True
        Me.Button2入库_本季入库.Name = "Button2入库_本季入库"
        '
        'Button1盘点_全部加载
        '
        Me.Button1盘点_全部加载.Location = New System.Drawing.Point(330, 38)
        Me.Button1盘点_全部加载.Size = New System.Drawing.Size(75, 23)
        Me.Button1盘点_全部加载.Text = "全部加载"
        Me.Button1盘点_全部加载.UseVisualStyleBackColor = True
        Me.Button1盘点_全部加载.Name = "Button1盘点_全部加载"
        '
        'Button1库存报警_加载全部
        '
        Me.Button1库存报警_加载全部.Location = New System.Drawing.Point(587, 6)
        Me.Button1库存报警_加载全部.Size = New System.Drawing.Size(75, 23)
        Me.Button1库存报警_加载全部.Text = "加载全部"
        Me.Button1库存报警_加载全部.UseVisualStyleBackColor = True
        Me.Button1库存报警_加载全部.Name = "Button1库存报警_加载全部"
        '
        'DataGridView1入库合计
        '
        Me.DataGridView1入库合计.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn1入库合计_数量, Me.DataGridViewTextBoxColumn1入库合计_总额, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12})
        Me.DataGridView1入库合计.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DataGridView1入库合计.Size = New System.Drawing.Size(1000, 26)
        Me.DataGridView1入库合计.ColumnHeadersVisible = False
        Me.DataGridView1入库合计.ReadOnly = True
        Me.DataGridView1入库合计.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridView1入库合计.AllowUserToAddRows = False
        Me.DataGridView1入库合计.AllowUserToDeleteRows = False
        Me.DataGridView1入库合计.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1入库合计.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1入库合计.RowHeadersWidth = 30
        Me.DataGridView1入库合计.RowTemplate.Height = 23
        Me.DataGridView1入库合计.Rows.Add()
        Me.DataGridView1入库合计.Name = "DataGridView1入库合计"
        '
        'DataGridView1入库商品列表_合计
        '
        Me.DataGridView1入库商品列表_合计.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn13, Me.Column1合计图片, Me.Column1, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn1入库按商品方式查看数量, Me.DataGridViewTextBoxColumn1入库商品方式价格, Me.DataGridViewTextBoxColumn1入库商品方式金额, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27})
        Me.DataGridView1入库商品列表_合计.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DataGridView1入库商品列表_合计.Size = New System.Drawing.Size(1000, 26)
        Me.DataGridView1入库商品列表_合计.ColumnHeadersVisible = False
        Me.DataGridView1入库商品列表_合计.ReadOnly = True
        Me.DataGridView1入库商品列表_合计.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridView1入库商品列表_合计.AllowUserToAddRows = False
        Me.DataGridView1入库商品列表_合计.AllowUserToDeleteRows = False
        Me.DataGridView1入库商品列表_合计.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1入库商品列表_合计.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1入库商品列表_合计.RowHeadersWidth = 30
        Me.DataGridView1入库商品列表_合计.RowTemplate.Height = 23
        Me.DataGridView1入库商品列表_合计.Rows.Add()
        Me.DataGridView1入库商品列表_合计.Name = "DataGridView1入库商品列表_合计"
        '
        'DataGridView1库存报警合计
        '
        Me.DataGridView1库存报警合计.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31库存报警库存, Me.DataGridViewTextBoxColumn32库存报警报警数, Me.DataGridViewTextBoxColumn33, Me.DataGridViewTextBoxColumn34库存报警金额, Me.DataGridViewTextBoxColumn35库存报警出库价, Me.DataGridViewTextBoxColumn36, Me.DataGridViewTextBoxColumn37})
        Me.DataGridView1库存报警合计.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DataGridView1库存报警合计.Size = New System.Drawing.Size(1000, 26)
        Me.DataGridView1库存报警合计.ColumnHeadersVisible = False
        Me.DataGridView1库存报警合计.ReadOnly = True
        Me.DataGridView1库存报警合计.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridView1库存报警合计.AllowUserToAddRows = False
        Me.DataGridView1库存报警合计.AllowUserToDeleteRows = False
        Me.DataGridView1库存报警合计.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1库存报警合计.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1库存报警合计.RowHeadersWidth = 30
        Me.DataGridView1库存报警合计.RowTemplate.Height = 23
        Me.DataGridView1库存报警合计.Rows.Add()
        Me.DataGridView1库存报警合计.Name = "DataGridView1库存报警合计"
        '
        'DataGridView1库存盘点合计
        '
        Me.DataGridView1库存盘点合计.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn31, Me.DataGridViewTextBoxColumn32, Me.DataGridViewTextBoxColumn34, Me.DataGridViewTextBoxColumn35, Me.DataGridViewTextBoxColumn38, Me.DataGridViewTextBoxColumn39, Me.Column2盘点合计上月库存, Me.Column2盘点合计本月出库, Me.Column2盘点合计本月入库, Me.DataGridViewTextBoxColumn40盘点合计库存, Me.DataGridViewTextBoxColumn41盘点合计报警数, Me.DataGridViewTextBoxColumn42, Me.DataGridViewTextBoxColumn43盘点单价合计, Me.DataGridViewTextBoxColumn44盘点合计出库价, Me.DataGridViewTextBoxColumn44盘点小计, Me.DataGridViewTextBoxColumn45, Me.DataGridViewTextBoxColumn46})
        Me.DataGridView1库存盘点合计.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DataGridView1库存盘点合计.Size = New System.Drawing.Size(1000, 26)
        Me.DataGridView1库存盘点合计.ColumnHeadersVisible = False
        Me.DataGridView1库存盘点合计.ReadOnly = True
        Me.DataGridView1库存盘点合计.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridView1库存盘点合计.AllowUserToAddRows = False
        Me.DataGridView1库存盘点合计.AllowUserToDeleteRows = False
        Me.DataGridView1库存盘点合计.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1库存盘点合计.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1库存盘点合计.RowHeadersWidth = 30
        Me.DataGridView1库存盘点合计.RowTemplate.Height = 23
        Me.DataGridView1库存盘点合计.Rows.Add()
        Me.DataGridView1库存盘点合计.Name = "DataGridView1库存盘点合计"
        '
        'Panel1首页图框
        '
        Me.Panel1首页图框.Controls.Add(Me.Panel4)
        Me.Panel1首页图框.Controls.Add(Me.Panel1)
        Me.Panel1首页图框.Controls.Add(Me.Panel2)
        Me.Panel1首页图框.Controls.Add(Me.Panel5)
        Me.Panel1首页图框.Controls.Add(Me.Panel6)
        Me.Panel1首页图框.Controls.Add(Me.PictureBox1主页图_供应商)
        Me.Panel1首页图框.Controls.Add(Me.Label15)
        Me.Panel1首页图框.Controls.Add(Me.PictureBox1主页图_箭头1)
        Me.Panel1首页图框.Controls.Add(Me.PictureBox1)
        Me.Panel1首页图框.Controls.Add(Me.PictureBox1主页图_公司名称)
        Me.Panel1首页图框.Controls.Add(Me.PictureBox2)
        Me.Panel1首页图框.Controls.Add(Me.PictureBox3)
        Me.Panel1首页图框.Controls.Add(Me.PictureBox4)
        Me.Panel1首页图框.Controls.Add(Me.Label16)
        Me.Panel1首页图框.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1首页图框.AutoScroll = True
        Me.Panel1首页图框.BackColor = System.Drawing.Color.White
        Me.Panel1首页图框.Name = "Panel1首页图框"
        '
        'PictureBox1主页图_公司名称
        '
        Me.PictureBox1主页图_公司名称.Location = New System.Drawing.Point(340, 140)
        Me.PictureBox1主页图_公司名称.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox1主页图_公司名称.BackColor = System.Drawing.Color.AliceBlue
        Me.PictureBox1主页图_公司名称.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1主页图_公司名称.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1主页图_公司名称.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1主页图_公司名称.Name = "PictureBox1主页图_公司名称"
        '
        'PictureBox1主页图_箭头1
        '
        Me.PictureBox1主页图_箭头1.Location = New System.Drawing.Point(145, 170)
        Me.PictureBox1主页图_箭头1.Size = New System.Drawing.Size(60, 40)
        Me.PictureBox1主页图_箭头1.BackColor = System.Drawing.Color.AliceBlue
        Me.PictureBox1主页图_箭头1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1主页图_箭头1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1主页图_箭头1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1主页图_箭头1.Name = "PictureBox1主页图_箭头1"
        '
        'PictureBox1主页图_供应商
        '
        Me.PictureBox1主页图_供应商.Location = New System.Drawing.Point(30, 140)
        Me.PictureBox1主页图_供应商.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox1主页图_供应商.BackColor = System.Drawing.Color.AliceBlue
        Me.PictureBox1主页图_供应商.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1主页图_供应商.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1主页图_供应商.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1主页图_供应商.Name = "PictureBox1主页图_供应商"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(220, 140)
        Me.PictureBox1.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox1.BackColor = System.Drawing.Color.AliceBlue
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.Name = "PictureBox1"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label15.Location = New System.Drawing.Point(58, 250)
        Me.Label15.Text = "供应商"
        Me.Label15.Name = "Label15"
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(455, 170)
        Me.PictureBox2.Size = New System.Drawing.Size(60, 40)
        Me.PictureBox2.BackColor = System.Drawing.Color.AliceBlue
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.Name = "PictureBox2"
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(530, 140)
        Me.PictureBox3.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox3.BackColor = System.Drawing.Color.AliceBlue
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.Name = "PictureBox3"
        '
        'PictureBox4
        '
        Me.PictureBox4.Location = New System.Drawing.Point(650, 140)
        Me.PictureBox4.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox4.BackColor = System.Drawing.Color.AliceBlue
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.Name = "PictureBox4"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label16.Location = New System.Drawing.Point(670, 250)
        Me.Label16.Text = "客户中心"
        Me.Label16.Name = "Label16"
        '
        'ToolTip1
        '
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        '
        '删除ToolStripMenuItem
        '
        Me.删除ToolStripMenuItem.Text = "删除"
        Me.删除ToolStripMenuItem.Name = "删除ToolStripMenuItem"
        '
        'ContextMenuStrip1出入库单右键
        '
        Me.ContextMenuStrip1出入库单右键.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.查看订单详细ToolStripMenuItem, Me.打印订单及商品信息ToolStripMenuItem, Me.查看所有订单的商品ToolStripMenuItem, Me.ToolStripMenuItem6, Me.查看该客户本月出入库商品ToolStripMenuItem, Me.ToolStripMenuItem3, Me.删除选中订单ToolStripMenuItem})
        Me.ContextMenuStrip1出入库单右键.Name = "ContextMenuStrip1出入库单右键"
        '
        '查看订单详细ToolStripMenuItem
        '
        Me.查看订单详细ToolStripMenuItem.Text = "查看订单详细"
        Me.查看订单详细ToolStripMenuItem.Name = "查看订单详细ToolStripMenuItem"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        '
        '删除选中订单ToolStripMenuItem
        '
        Me.删除选中订单ToolStripMenuItem.Text = "删除选中订单"
        Me.删除选中订单ToolStripMenuItem.Name = "删除选中订单ToolStripMenuItem"
        '
        'Panel5
        '
        Me.Panel5.Location = New System.Drawing.Point(40, 110)
        Me.Panel5.Size = New System.Drawing.Size(620, 2)
        Me.Panel5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel5.Name = "Panel5"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label1导航标题)
        Me.Panel4.Controls.Add(Me.Label1公司名称)
        Me.Panel4.Controls.Add(Me.Label1日期)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Size = New System.Drawing.Size(800, 90)
        Me.Panel4.Name = "Panel4"
        '
        'Panel6
        '
        Me.Panel6.Location = New System.Drawing.Point(40, 330)
        Me.Panel6.Size = New System.Drawing.Size(620, 2)
        Me.Panel6.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel6.Name = "Panel6"
        '
        'Label1公司名称
        '
        Me.Label1公司名称.AutoSize = True
        Me.Label1公司名称.Font = New System.Drawing.Font("微软雅黑", 12.0!)
        Me.Label1公司名称.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1公司名称.Location = New System.Drawing.Point(22, 55)
        Me.Label1公司名称.Text = ""
        Me.Label1公司名称.Name = "Label1公司名称"
        '
        'CheckBox1出入库_同时导出详细数据
        '
        Me.CheckBox1出入库_同时导出详细数据.Location = New System.Drawing.Point(213, 5)
        Me.CheckBox1出入库_同时导出详细数据.Size = New System.Drawing.Size(140, 23)
        Me.CheckBox1出入库_同时导出详细数据.Text = "同时导出详细数据"
        Me.CheckBox1出入库_同时导出详细数据.UseVisualStyleBackColor = True
        Me.CheckBox1出入库_同时导出详细数据.Name = "CheckBox1出入库_同时导出详细数据"
        '
        'ComboBox1出入库导出Excel
        '
        Me.ComboBox1出入库导出Excel.Location = New System.Drawing.Point(6, 5)
        Me.ComboBox1出入库导出Excel.Size = New System.Drawing.Size(110, 20)
        Me.ComboBox1出入库导出Excel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1出入库导出Excel.Items.AddRange(New Object() {"导出当前页", "导出全部"})
        Me.ComboBox1出入库导出Excel.Name = "ComboBox1出入库导出Excel"
        '
        'CheckBox1显示产品图片
        '
        Me.CheckBox1显示产品图片.Location = New System.Drawing.Point(821, 6)
        Me.CheckBox1显示产品图片.Size = New System.Drawing.Size(110, 23)
        Me.CheckBox1显示产品图片.Text = "显示产品图片"
        Me.CheckBox1显示产品图片.UseVisualStyleBackColor = True
        Me.CheckBox1显示产品图片.Name = "CheckBox1显示产品图片"
        '
        'CheckBox1盘点_包含子分类
        '
        Me.CheckBox1盘点_包含子分类.Location = New System.Drawing.Point(380, 6)
        Me.CheckBox1盘点_包含子分类.Size = New System.Drawing.Size(100, 23)
        Me.CheckBox1盘点_包含子分类.Text = "包含子分类"
        Me.CheckBox1盘点_包含子分类.UseVisualStyleBackColor = True
        Me.CheckBox1盘点_包含子分类.Name = "CheckBox1盘点_包含子分类"
        '
        'CheckBox1报警_包含子分类
        '
        Me.CheckBox1报警_包含子分类.Location = New System.Drawing.Point(400, 6)
        Me.CheckBox1报警_包含子分类.Size = New System.Drawing.Size(100, 23)
        Me.CheckBox1报警_包含子分类.Text = "包含子分类"
        Me.CheckBox1报警_包含子分类.UseVisualStyleBackColor = True
        Me.CheckBox1报警_包含子分类.Name = "CheckBox1报警_包含子分类"
        '
        'ToolStripStatusLabel1使用教程
        '
        Me.ToolStripStatusLabel1使用教程.Text = "使用教程"
        Me.ToolStripStatusLabel1使用教程.IsLink = True
        Me.ToolStripStatusLabel1使用教程.Visible = False
        Me.ToolStripStatusLabel1使用教程.Name = "ToolStripStatusLabel1使用教程"
        '
        'ToolStripStatusLabel1网络用户
        '
        Me.ToolStripStatusLabel1网络用户.Text = ""
        Me.ToolStripStatusLabel1网络用户.Visible = False
        Me.ToolStripStatusLabel1网络用户.Name = "ToolStripStatusLabel1网络用户"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        '
        '发票记录管理ToolStripMenuItem
        '
        Me.发票记录管理ToolStripMenuItem.Text = "发票记录管理"
        Me.发票记录管理ToolStripMenuItem.Name = "发票记录管理ToolStripMenuItem"
        '
        '数据备份到U盘ToolStripMenuItem
        '
        Me.数据备份到U盘ToolStripMenuItem.Text = "数据备份到U盘"
        Me.数据备份到U盘ToolStripMenuItem.Name = "数据备份到U盘ToolStripMenuItem"
        '
        'ToolStripStatusLabel1联系我们
        '
        Me.ToolStripStatusLabel1联系我们.Text = "联系我们"
        Me.ToolStripStatusLabel1联系我们.IsLink = True
        Me.ToolStripStatusLabel1联系我们.Name = "ToolStripStatusLabel1联系我们"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.HeaderText = ""
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.HeaderText = ""
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.HeaderText = ""
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.HeaderText = ""
        '
        'DataGridViewTextBoxColumn1入库合计_数量
        '
        Me.DataGridViewTextBoxColumn1入库合计_数量.Name = "数量总和"
        Me.DataGridViewTextBoxColumn1入库合计_数量.HeaderText = ""
        '
        'DataGridViewTextBoxColumn1入库合计_总额
        '
        Me.DataGridViewTextBoxColumn1入库合计_总额.Name = "金额总和"
        Me.DataGridViewTextBoxColumn1入库合计_总额.HeaderText = ""
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.HeaderText = ""
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.HeaderText = ""
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.HeaderText = ""
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.HeaderText = ""
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.HeaderText = ""
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.HeaderText = ""
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.HeaderText = ""
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.HeaderText = ""
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.HeaderText = ""
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.HeaderText = ""
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.HeaderText = ""
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.HeaderText = ""
        '
        'DataGridViewTextBoxColumn31库存报警库存
        '
        Me.DataGridViewTextBoxColumn31库存报警库存.Name = "辅助库存"
        Me.DataGridViewTextBoxColumn31库存报警库存.HeaderText = ""
        '
        'DataGridViewTextBoxColumn32库存报警报警数
        '
        Me.DataGridViewTextBoxColumn32库存报警报警数.Name = "报警数量"
        Me.DataGridViewTextBoxColumn32库存报警报警数.HeaderText = ""
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.HeaderText = ""
        '
        'DataGridViewTextBoxColumn34库存报警金额
        '
        Me.DataGridViewTextBoxColumn34库存报警金额.Name = "单位数量"
        Me.DataGridViewTextBoxColumn34库存报警金额.HeaderText = ""
        '
        'DataGridViewTextBoxColumn35库存报警出库价
        '
        Me.DataGridViewTextBoxColumn35库存报警出库价.Name = "库存数量"
        Me.DataGridViewTextBoxColumn35库存报警出库价.HeaderText = ""
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.HeaderText = ""
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.HeaderText = ""
        '
        'Panel注册LOGO
        '
        Me.Panel注册LOGO.Controls.Add(Me.PictureBox注册LOGO)
        Me.Panel注册LOGO.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel注册LOGO.Location = New System.Drawing.Point(1120, 30)
        Me.Panel注册LOGO.Size = New System.Drawing.Size(130, 40)
        Me.Panel注册LOGO.Visible = False
        Me.Panel注册LOGO.Name = "Panel注册LOGO"
        '
        'PictureBox注册LOGO
        '
        Me.PictureBox注册LOGO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox注册LOGO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox注册LOGO.Name = "PictureBox注册LOGO"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.HeaderText = ""
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.HeaderText = ""
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.HeaderText = ""
        '
        'Column1合计图片
        '
        Me.Column1合计图片.Name = "入库_图片"
        Me.Column1合计图片.HeaderText = ""
        '
        'Column1
        '
        Me.Column1.Name = "ColumnH3"
        Me.Column1.HeaderText = ""
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.HeaderText = ""
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.HeaderText = ""
        '
        'DataGridViewTextBoxColumn1入库按商品方式查看数量
        '
        Me.DataGridViewTextBoxColumn1入库按商品方式查看数量.Name = "file_storen"
        Me.DataGridViewTextBoxColumn1入库按商品方式查看数量.HeaderText = ""
        '
        'DataGridViewTextBoxColumn1入库商品方式价格
        '
        Me.DataGridViewTextBoxColumn1入库商品方式价格.Name = "DataGridViewTextBoxColumn1入库商品方式价格"
        Me.DataGridViewTextBoxColumn1入库商品方式价格.HeaderText = ""
        '
        'DataGridViewTextBoxColumn1入库商品方式金额
        '
        Me.DataGridViewTextBoxColumn1入库商品方式金额.Name = "file_PurchaseSum"
        Me.DataGridViewTextBoxColumn1入库商品方式金额.HeaderText = ""
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.HeaderText = ""
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.HeaderText = ""
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.HeaderText = ""
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.HeaderText = ""
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.HeaderText = ""
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.HeaderText = ""
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.HeaderText = ""
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.HeaderText = ""
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.HeaderText = ""
        '
        'Button入库_昨天
        '
        Me.Button入库_昨天.Location = New System.Drawing.Point(386, 40)
        Me.Button入库_昨天.Size = New System.Drawing.Size(50, 23)
        Me.Button入库_昨天.Text = "昨天"
        Me.Button入库_昨天.UseVisualStyleBackColor = True
        Me.Button入库_昨天.Name = "Button入库_昨天"
        '
        'Button入库_本年
        '
        Me.Button入库_本年.Location = New System.Drawing.Point(610, 40)
        Me.Button入库_本年.Size = New System.Drawing.Size(50, 23)
        Me.Button入库_本年.Text = "本年"
        Me.Button入库_本年.UseVisualStyleBackColor = True
        Me.Button入库_本年.Name = "Button入库_本年"
        '
        'Button入库_本季
        '
        Me.Button入库_本季.Location = New System.Drawing.Point(554, 40)
        Me.Button入库_本季.Size = New System.Drawing.Size(50, 23)
        Me.Button入库_本季.Text = "本季"
        Me.Button入库_本季.UseVisualStyleBackColor = True
        Me.Button入库_本季.Name = "Button入库_本季"
        '
        'Button入库_本月
        '
        Me.Button入库_本月.Location = New System.Drawing.Point(498, 40)
        Me.Button入库_本月.Size = New System.Drawing.Size(50, 23)
        Me.Button入库_本月.Text = "本月"
        Me.Button入库_本月.UseVisualStyleBackColor = True
        Me.Button入库_本月.Name = "Button入库_本月"
        '
        'Button入库_本周
        '
        Me.Button入库_本周.Location = New System.Drawing.Point(442, 40)
        Me.Button入库_本周.Size = New System.Drawing.Size(50, 23)
        Me.Button入库_本周.Text = "本周"
        Me.Button入库_本周.UseVisualStyleBackColor = True
        Me.Button入库_本周.Name = "Button入库_本周"
        '
        'Button入库_今天
        '
        Me.Button入库_今天.Location = New System.Drawing.Point(330, 40)
        Me.Button入库_今天.Size = New System.Drawing.Size(50, 23)
        Me.Button入库_今天.Text = "今天"
        Me.Button入库_今天.UseVisualStyleBackColor = True
        Me.Button入库_今天.Name = "Button入库_今天"
        '
        'ToolStripButton1利润分析
        '
        Me.ToolStripButton1利润分析.Text = "利润分析"
        Me.ToolStripButton1利润分析.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.ImageAndText
        Me.ToolStripButton1利润分析.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton1利润分析.Name = "ToolStripButton1利润分析"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        '
        '自定义费用ToolStripMenuItem
        '
        Me.自定义费用ToolStripMenuItem.Text = "自定义费用"
        Me.自定义费用ToolStripMenuItem.Name = "自定义费用ToolStripMenuItem"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(560, 11)
        Me.Label7.AutoSize = True
        Me.Label7.Text = "付款状态"
        Me.Label7.Name = "Label7"
        '
        'ComboBox付款状态
        '
        Me.ComboBox付款状态.Location = New System.Drawing.Point(622, 6)
        Me.ComboBox付款状态.Size = New System.Drawing.Size(80, 20)
        Me.ComboBox付款状态.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox付款状态.Items.AddRange(New Object() {"全部", "未付款", "已付清"})
        Me.ComboBox付款状态.Name = "ComboBox付款状态"
        '
        '查看所有订单的商品ToolStripMenuItem
        '
        Me.查看所有订单的商品ToolStripMenuItem.Text = "查看所有订单的商品"
        Me.查看所有订单的商品ToolStripMenuItem.Name = "查看所有订单的商品ToolStripMenuItem"
        '
        'WebBrowser1webtj
        '
        Me.WebBrowser1webtj.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1webtj.Size = New System.Drawing.Size(20, 20)
        Me.WebBrowser1webtj.Visible = False
        Me.WebBrowser1webtj.ScriptErrorsSuppressed = True
        Me.WebBrowser1webtj.Name = "WebBrowser1webtj"
        '
        'Column1入库_单据日期
        '
        Me.Column1入库_单据日期.Name = "制单时间"
        Me.Column1入库_单据日期.HeaderText = "单据日期"
        '
        'Column1入库_标识
        '
        Me.Column1入库_标识.Name = "入库状态"
        Me.Column1入库_标识.HeaderText = "标识"
        '
        'Column1入库_客户名称
        '
        Me.Column1入库_客户名称.Name = "入库日期列"
        Me.Column1入库_客户名称.HeaderText = "客户名称"
        '
        'Column1入库_编号
        '
        Me.Column1入库_编号.Name = "内部单号"
        Me.Column1入库_编号.HeaderText = "编号"
        '
        'Column1入库_数量
        '
        Me.Column1入库_数量.Name = "入库数量列"
        Me.Column1入库_数量.HeaderText = "数量"
        '
        'Column1入库_总额
        '
        Me.Column1入库_总额.Name = "Column1入库_总额"
        Me.Column1入库_总额.HeaderText = "总额"
        '
        'Column1入库_仓管员
        '
        Me.Column1入库_仓管员.Name = "Column1入库_仓管员"
        Me.Column1入库_仓管员.HeaderText = "仓管员"
        '
        'Column1入库_进出料人
        '
        Me.Column1入库_进出料人.Name = "Column1入库_进出料人"
        Me.Column1入库_进出料人.HeaderText = "进出料人"
        '
        'Column1入库_项目名称
        '
        Me.Column1入库_项目名称.Name = "Column1入库_项目名称"
        Me.Column1入库_项目名称.HeaderText = "项目名称"
        '
        'Column1入库_合同编号
        '
        Me.Column1入库_合同编号.Name = "Column1入库_合同编号"
        Me.Column1入库_合同编号.HeaderText = "合同编号"
        '
        'Column1入库_备注
        '
        Me.Column1入库_备注.Name = "Column1入库_备注"
        Me.Column1入库_备注.HeaderText = "备注"
        '
        'Column1入库_ID
        '
        Me.Column1入库_ID.Name = "入库id"
        Me.Column1入库_ID.HeaderText = "ID"
        Me.Column1入库_ID.Visible = False
        '
        'Button1生成库存表
        '
        Me.Button1生成库存表.Location = New System.Drawing.Point(578, 38)
        Me.Button1生成库存表.Size = New System.Drawing.Size(85, 23)
        Me.Button1生成库存表.Text = "生成库存表"
        Me.Button1生成库存表.UseVisualStyleBackColor = True
        Me.Button1生成库存表.Visible = False
        Me.Button1生成库存表.Name = "Button1生成库存表"
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.HeaderText = ""
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.HeaderText = ""
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.HeaderText = ""
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.HeaderText = ""
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.HeaderText = ""
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        Me.DataGridViewTextBoxColumn39.HeaderText = ""
        '
        'Column2盘点合计上月库存
        '
        Me.Column2盘点合计上月库存.Name = "check3"
        Me.Column2盘点合计上月库存.HeaderText = ""
        '
        'Column2盘点合计本月出库
        '
        Me.Column2盘点合计本月出库.Name = "check5"
        Me.Column2盘点合计本月出库.HeaderText = ""
        '
        'Column2盘点合计本月入库
        '
        Me.Column2盘点合计本月入库.Name = "check4"
        Me.Column2盘点合计本月入库.HeaderText = ""
        '
        'DataGridViewTextBoxColumn40盘点合计库存
        '
        Me.DataGridViewTextBoxColumn40盘点合计库存.Name = "jichushuliang"
        Me.DataGridViewTextBoxColumn40盘点合计库存.HeaderText = ""
        '
        'DataGridViewTextBoxColumn41盘点合计报警数
        '
        Me.DataGridViewTextBoxColumn41盘点合计报警数.Name = "gg_xianzhongMing2"
        Me.DataGridViewTextBoxColumn41盘点合计报警数.HeaderText = ""
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.HeaderText = ""
        '
        'DataGridViewTextBoxColumn43盘点单价合计
        '
        Me.DataGridViewTextBoxColumn43盘点单价合计.Name = "FJiJiuJia"
        Me.DataGridViewTextBoxColumn43盘点单价合计.HeaderText = ""
        '
        'DataGridViewTextBoxColumn44盘点合计出库价
        '
        Me.DataGridViewTextBoxColumn44盘点合计出库价.Name = "JinE3"
        Me.DataGridViewTextBoxColumn44盘点合计出库价.HeaderText = ""
        '
        'DataGridViewTextBoxColumn44盘点小计
        '
        Me.DataGridViewTextBoxColumn44盘点小计.Name = "gg_xianzhongMing3"
        Me.DataGridViewTextBoxColumn44盘点小计.HeaderText = ""
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.HeaderText = ""
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.HeaderText = ""
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        '
        '查看该客户本月出入库商品ToolStripMenuItem
        '
        Me.查看该客户本月出入库商品ToolStripMenuItem.Text = "查看该客户本月出入库商品"
        Me.查看该客户本月出入库商品ToolStripMenuItem.Name = "查看该客户本月出入库商品ToolStripMenuItem"
        '
        '打印订单及商品信息ToolStripMenuItem
        '
        Me.打印订单及商品信息ToolStripMenuItem.Text = "打印订单及商品信息"
        Me.打印订单及商品信息ToolStripMenuItem.Name = "打印订单及商品信息ToolStripMenuItem"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        '
        '好用快递单打印软件快递单打印真方便ToolStripMenuItem
        '
        Me.好用快递单打印软件快递单打印真方便ToolStripMenuItem.Text = "好用快递单打印软件，快递单打印真方便"
        Me.好用快递单打印软件快递单打印真方便ToolStripMenuItem.Name = "好用快递单打印软件快递单打印真方便ToolStripMenuItem"
        '
        'Button1打印当前订单及商品信息
        '
        Me.Button1打印当前订单及商品信息.Location = New System.Drawing.Point(440, 5)
        Me.Button1打印当前订单及商品信息.Size = New System.Drawing.Size(170, 23)
        Me.Button1打印当前订单及商品信息.Text = "打印当前订单及商品信息"
        Me.Button1打印当前订单及商品信息.UseVisualStyleBackColor = True
        Me.Button1打印当前订单及商品信息.Name = "Button1打印当前订单及商品信息"
        '
        'TextBox验证油墨
        '
        Me.TextBox验证油墨.Location = New System.Drawing.Point(0, 0)
        Me.TextBox验证油墨.Size = New System.Drawing.Size(100, 21)
        Me.TextBox验证油墨.Visible = False
        Me.TextBox验证油墨.Name = "TextBox验证油墨"
        '
        'Button验证油墨
        '
        Me.Button验证油墨.Location = New System.Drawing.Point(0, 0)
        Me.Button验证油墨.Size = New System.Drawing.Size(75, 23)
        Me.Button验证油墨.Visible = False
        Me.Button验证油墨.Name = "Button验证油墨"
        '
        'ToolStripStatusLabel小狗
        '
        Me.ToolStripStatusLabel小狗.Text = "加密锁"
        Me.ToolStripStatusLabel小狗.Visible = False
        Me.ToolStripStatusLabel小狗.Name = "ToolStripStatusLabel小狗"
        '
        'PictureBox加密锁
        '
        Me.PictureBox加密锁.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox加密锁.Location = New System.Drawing.Point(1080, 34)
        Me.PictureBox加密锁.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox加密锁.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox加密锁.Visible = False
        Me.PictureBox加密锁.Name = "PictureBox加密锁"
        '
        'Timer离线判断
        '
        '
        'Timer加密锁
        '
        '
        'Column1入库商品方式_序号
        '
        Me.Column1入库商品方式_序号.Name = "产品序号"
        Me.Column1入库商品方式_序号.HeaderText = "序号"
        '
        'Column1入库商品方式_标记
        '
        Me.Column1入库商品方式_标记.Name = "ID"
        Me.Column1入库商品方式_标记.HeaderText = "标记"
        '
        'Column1入库商品方式_时间
        '
        Me.Column1入库商品方式_时间.Name = "日期"
        Me.Column1入库商品方式_时间.HeaderText = "时间"
        '
        'Column1入库商品方式_商品图片
        '
        Me.Column1入库商品方式_商品图片.Name = "产品图片"
        Me.Column1入库商品方式_商品图片.HeaderText = "商品图片"
        Me.Column1入库商品方式_商品图片.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        '
        'Column1入库商品方式_商品图片2
        '
        Me.Column1入库商品方式_商品图片2.Name = "Column3"
        Me.Column1入库商品方式_商品图片2.HeaderText = "商品图片2"
        '
        'Column1入库商品方式_商品名称
        '
        Me.Column1入库商品方式_商品名称.Name = "产品品名"
        Me.Column1入库商品方式_商品名称.HeaderText = "商品名称"
        '
        'Column1入库商品方式_助记码
        '
        Me.Column1入库商品方式_助记码.Name = "Column1入库商品方式_助记码"
        Me.Column1入库商品方式_助记码.HeaderText = "助记码"
        '
        'Column1入库商品方式_商品编码
        '
        Me.Column1入库商品方式_商品编码.Name = "产品编号"
        Me.Column1入库商品方式_商品编码.HeaderText = "商品编码"
        '
        'Column1入库商品方式_数量
        '
        Me.Column1入库商品方式_数量.Name = "file_storen"
        Me.Column1入库商品方式_数量.HeaderText = "数量"
        '
        'Column1入库商品方式_价格
        '
        Me.Column1入库商品方式_价格.Name = "file_SalePrice"
        Me.Column1入库商品方式_价格.HeaderText = "价格"
        '
        'Column1入库商品方式_总额
        '
        Me.Column1入库商品方式_总额.Name = "file_SaleSum"
        Me.Column1入库商品方式_总额.HeaderText = "总额"
        '
        'Column1入库商品方式_单位
        '
        Me.Column1入库商品方式_单位.Name = "计量单位"
        Me.Column1入库商品方式_单位.HeaderText = "单位"
        '
        'Column1入库商品方式_规格
        '
        Me.Column1入库商品方式_规格.Name = "规格"
        Me.Column1入库商品方式_规格.HeaderText = "规格"
        '
        'Column1入库商品方式_进出料人
        '
        Me.Column1入库商品方式_进出料人.Name = "入库制单人"
        Me.Column1入库商品方式_进出料人.HeaderText = "进出料人"
        '
        'Column1入库商品方式_项目名称
        '
        Me.Column1入库商品方式_项目名称.Name = "Column1入库商品方式_项目名称"
        Me.Column1入库商品方式_项目名称.HeaderText = "项目名称"
        '
        'Column1入库商品方式_合同编号
        '
        Me.Column1入库商品方式_合同编号.Name = "Column1入库商品方式_合同编号"
        Me.Column1入库商品方式_合同编号.HeaderText = "合同编号"
        '
        'Column1入库商品方式_备注
        '
        Me.Column1入库商品方式_备注.Name = "file_goodsbz"
        Me.Column1入库商品方式_备注.HeaderText = "备注"
        '
        'Column1入库商品方式_数据库id
        '
        Me.Column1入库商品方式_数据库id.Name = "SN"
        Me.Column1入库商品方式_数据库id.HeaderText = "数据库id"
        '
        'Column1入库商品方式_fuid
        '
        Me.Column1入库商品方式_fuid.Name = "ID_序号"
        Me.Column1入库商品方式_fuid.HeaderText = "fuid"
        '
        'Column1入库商品方式_产品ID
        '
        Me.Column1入库商品方式_产品ID.Name = "S1"
        Me.Column1入库商品方式_产品ID.HeaderText = "产品ID"
        '
        'Column1入库商品方式_自定义1
        '
        Me.Column1入库商品方式_自定义1.Name = "Column1入库商品方式_自定义1"
        Me.Column1入库商品方式_自定义1.HeaderText = "自定义1"
        '
        'Column1入库商品方式_自定义2
        '
        Me.Column1入库商品方式_自定义2.Name = "Column1入库商品方式_自定义2"
        Me.Column1入库商品方式_自定义2.HeaderText = "自定义2"
        '
        'Column1入库商品方式_自定义3
        '
        Me.Column1入库商品方式_自定义3.Name = "Column1入库商品方式_自定义3"
        Me.Column1入库商品方式_自定义3.HeaderText = "自定义3"
        '
        'Column1入库商品方式_自定义4
        '
        Me.Column1入库商品方式_自定义4.Name = "Column1入库商品方式_自定义4"
        Me.Column1入库商品方式_自定义4.HeaderText = "自定义4"
        '
        'Column1入库商品方式_自定义5
        '
        Me.Column1入库商品方式_自定义5.Name = "Column1入库商品方式_自定义5"
        Me.Column1入库商品方式_自定义5.HeaderText = "自定义5"
        '
        'Column1入库商品方式_自定义6
        '
        Me.Column1入库商品方式_自定义6.Name = "Column1入库商品方式_自定义6"
        Me.Column1入库商品方式_自定义6.HeaderText = "自定义6"
        '
        'Column1盘点_商品id
        '
        Me.Column1盘点_商品id.Name = "商品id"
        Me.Column1盘点_商品id.HeaderText = "商品id"
        '
        'Column1盘点_编号
        '
        Me.Column1盘点_编号.Name = "列_分类"
        Me.Column1盘点_编号.HeaderText = "编号"
        '
        'Column1盘点_名称
        '
        Me.Column1盘点_名称.Name = "商品名称"
        Me.Column1盘点_名称.HeaderText = "名称"
        '
        'Column1盘点_助记码
        '
        Me.Column1盘点_助记码.Name = "列_品牌"
        Me.Column1盘点_助记码.HeaderText = "助记码"
        '
        'Column1盘点_分类
        '
        Me.Column1盘点_分类.Name = "分类关系"
        Me.Column1盘点_分类.HeaderText = "分类"
        '
        'Column1盘点_规格
        '
        Me.Column1盘点_规格.Name = "列_型号"
        Me.Column1盘点_规格.HeaderText = "规格"
        '
        'Column1盘点_上月库存
        '
        Me.Column1盘点_上月库存.Name = "列_参数"
        Me.Column1盘点_上月库存.HeaderText = "上月库存"
        '
        'Column1盘点_本月出库
        '
        Me.Column1盘点_本月出库.Name = "列_供应商"
        Me.Column1盘点_本月出库.HeaderText = "本月出库"
        '
        'Column1盘点_本月入库
        '
        Me.Column1盘点_本月入库.Name = "列_采购员"
        Me.Column1盘点_本月入库.HeaderText = "本月入库"
        '
        'Column1盘点_库存
        '
        Me.Column1盘点_库存.Name = "合计"
        Me.Column1盘点_库存.HeaderText = "库存"
        '
        'Column1盘点_报警数
        '
        Me.Column1盘点_报警数.Name = "列_备注"
        Me.Column1盘点_报警数.HeaderText = "报警数"
        '
        'Column1盘点_单位
        '
        Me.Column1盘点_单位.Name = "列_单位"
        Me.Column1盘点_单位.HeaderText = "单位"
        '
        'Column1盘点_单价
        '
        Me.Column1盘点_单价.Name = "列_最低库存量"
        Me.Column1盘点_单价.HeaderText = "单价"
        '
        'Column1盘点_出库价
        '
        Me.Column1盘点_出库价.Name = "列_最高库存量"
        Me.Column1盘点_出库价.HeaderText = "出库价"
        '
        'Column1盘点_库存小计
        '
        Me.Column1盘点_库存小计.Name = "列_当前库存"
        Me.Column1盘点_库存小计.HeaderText = "库存小计"
        '
        'Column1盘点_条码
        '
        Me.Column1盘点_条码.Name = "列_保修期限"
        Me.Column1盘点_条码.HeaderText = "条码"
        '
        'Column1盘点_备注
        '
        Me.Column1盘点_备注.Name = "列_位置"
        Me.Column1盘点_备注.HeaderText = "备注"
        '
        'Column1盘点_自定义1
        '
        Me.Column1盘点_自定义1.Name = "列_标签编码"
        Me.Column1盘点_自定义1.HeaderText = "自定义1"
        '
        'Timer验证加密锁
        '
        '
        'Timer未检测到加密锁提示
        '
        '
        'Column1盘点_自定义2
        '
        Me.Column1盘点_自定义2.Name = "列_单价"
        Me.Column1盘点_自定义2.HeaderText = "自定义2"
        '
        'Column1盘点_自定义3
        '
        Me.Column1盘点_自定义3.Name = "列_货币"
        Me.Column1盘点_自定义3.HeaderText = "自定义3"
        '
        'Column1盘点_自定义4
        '
        Me.Column1盘点_自定义4.Name = "列_交易时间"
        Me.Column1盘点_自定义4.HeaderText = "自定义4"
        '
        'Column1盘点_自定义5
        '
        Me.Column1盘点_自定义5.Name = "列_添加时间"
        Me.Column1盘点_自定义5.HeaderText = "自定义5"
        '
        'Column1盘点_自定义6
        '
        Me.Column1盘点_自定义6.Name = "列_更新时间"
        Me.Column1盘点_自定义6.HeaderText = "自定义6"
        '
        'Column1商品ID
        '
        Me.Column1商品ID.Name = "列id"
        Me.Column1商品ID.HeaderText = "商品ID"
        '
        'Column1编号
        '
        Me.Column1编号.Name = "Column1编号"
        Me.Column1编号.HeaderText = "编号"
        '
        'Column1名称
        '
        Me.Column1名称.Name = "Column1名称"
        Me.Column1名称.HeaderText = "名称"
        '
        'Column1助记码
        '
        Me.Column1助记码.Name = "Column1助记码"
        Me.Column1助记码.HeaderText = "助记码"
        '
        'Column1分类
        '
        Me.Column1分类.Name = "Column1分类"
        Me.Column1分类.HeaderText = "分类"
        '
        'Column1规格
        '
        Me.Column1规格.Name = "Column1规格"
        Me.Column1规格.HeaderText = "规格"
        '
        'Column1库存
        '
        Me.Column1库存.Name = "Column1库存"
        Me.Column1库存.HeaderText = "库存"
        '
        'Column1报警数
        '
        Me.Column1报警数.Name = "Column1报警数"
        Me.Column1报警数.HeaderText = "报警数"
        '
        'Column1单位
        '
        Me.Column1单位.Name = "Column1单位"
        Me.Column1单位.HeaderText = "单位"
        '
        'Column1单价
        '
        Me.Column1单价.Name = "Column1单价"
        Me.Column1单价.HeaderText = "单价"
        '
        'Column1出库价
        '
        Me.Column1出库价.Name = "Column1出库价"
        Me.Column1出库价.HeaderText = "出库价"
        '
        'Column1条码
        '
        Me.Column1条码.Name = "Column1条码"
        Me.Column1条码.HeaderText = "条码"
        '
        'Column1备注
        '
        Me.Column1备注.Name = "Column1备注"
        Me.Column1备注.HeaderText = "备注"
        '
        'Column1自定义1
        '
        Me.Column1自定义1.Name = "Column1自定义1"
        Me.Column1自定义1.HeaderText = "自定义1"
        '
        'Column1自定义2
        '
        Me.Column1自定义2.Name = "Column1自定义2"
        Me.Column1自定义2.HeaderText = "自定义2"
        '
        'Column1自定义3
        '
        Me.Column1自定义3.Name = "Column1自定义3"
        Me.Column1自定义3.HeaderText = "自定义3"
        '
        'Column1自定义4
        '
        Me.Column1自定义4.Name = "Column1自定义4"
        Me.Column1自定义4.HeaderText = "自定义4"
        '
        'Column1自定义5
        '
        Me.Column1自定义5.Name = "Column1自定义5"
        Me.Column1自定义5.HeaderText = "自定义5"
        '
        'Column1自定义6
        '
        Me.Column1自定义6.Name = "Column1自定义6"
        Me.Column1自定义6.HeaderText = "自定义6"
        '
        '订单合并ToolStripMenuItem
        '
        Me.订单合并ToolStripMenuItem.Text = "订单合并"
        Me.订单合并ToolStripMenuItem.Name = "订单合并ToolStripMenuItem"
        '
        'Label双击修正盘点库存提示
        '
        Me.Label双击修正盘点库存提示.Location = New System.Drawing.Point(638, 75)
        Me.Label双击修正盘点库存提示.AutoSize = True
        Me.Label双击修正盘点库存提示.ForeColor = System.Drawing.Color.Gray
        Me.Label双击修正盘点库存提示.Text = ""
        Me.Label双击修正盘点库存提示.Name = "Label双击修正盘点库存提示"
        '
        'ContextMenuStrip1盘点
        '
        Me.ContextMenuStrip1盘点.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.输入盘点库存ToolStripMenuItem, Me.ToolStripMenuItem8, Me.查看盘点库存修正记录ToolStripMenuItem})
        Me.ContextMenuStrip1盘点.Name = "ContextMenuStrip1盘点"
        '
        '输入盘点库存ToolStripMenuItem
        '
        Me.输入盘点库存ToolStripMenuItem.Text = "输入盘点库存"
        Me.输入盘点库存ToolStripMenuItem.Name = "输入盘点库存ToolStripMenuItem"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        '
        '查看盘点库存修正记录ToolStripMenuItem
        '
        Me.查看盘点库存修正记录ToolStripMenuItem.Text = "查看盘点库存修正记录"
        Me.查看盘点库存修正记录ToolStripMenuItem.Name = "查看盘点库存修正记录ToolStripMenuItem"
        '
        '即将过期商品ToolStripMenuItem
        '
        Me.即将过期商品ToolStripMenuItem.Text = "即将过期商品"
        Me.即将过期商品ToolStripMenuItem.Visible = False
        Me.即将过期商品ToolStripMenuItem.Name = "即将过期商品ToolStripMenuItem"
        '
        'Timer1商品过期
        '
        '
        'Panel历史版本右键
        '
        Me.Panel历史版本右键.Location = New System.Drawing.Point(0, 0)
        Me.Panel历史版本右键.Size = New System.Drawing.Size(10, 10)
        Me.Panel历史版本右键.Visible = False
        Me.Panel历史版本右键.Name = "Panel历史版本右键"
        Me.ToolTip1.SetToolTip(Me.PictureBox1主页图_供应商, "供应商")
        Me.ToolTip1.SetToolTip(Me.PictureBox1主页图_箭头1, "入库单")
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "入库单")
        Me.ToolTip1.SetToolTip(Me.PictureBox1主页图_公司名称, "商品")
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "出仓单")
        Me.ToolTip1.SetToolTip(Me.PictureBox3, "出仓单")
        Me.ToolTip1.SetToolTip(Me.PictureBox4, "客户中心")
        Me.NotifyIcon1.Icon = Me.Icon
        Me.NotifyIcon1.Visible = True
        Me.NotifyIcon1.Text = "双击恢复窗口"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 761)
        Me.Controls.Add(Me.PictureBox1进度条)
        Me.Controls.Add(Me.Panel注册LOGO)
        Me.Controls.Add(Me.PictureBox加密锁)
        Me.Controls.Add(Me.Panel1父框)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.WebBrowser1tj)
        Me.Controls.Add(Me.WebBrowser1ad1)
        Me.Controls.Add(Me.WebBrowser1webtj)
        Me.Controls.Add(Me.ListBox1产品)
        Me.Controls.Add(Me.TextBox验证油墨)
        Me.Controls.Add(Me.Button验证油墨)
        Me.Controls.Add(Me.Label版本)
        Me.Controls.Add(Me.Panel历史版本右键)
        Me.MinimumSize = New System.Drawing.Size(1024, 700)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        CType(Me.DataGridView1入库, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1库存报警, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2分类, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1库存盘点, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1入库商品列表, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1入库合计, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1入库商品列表_合计, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1库存报警合计, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1库存盘点合计, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1菜单背景, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1入库信息关闭, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1导航背景, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1导航动态蝴蝶, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1小鸟, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1欢迎使用, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1进度条, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1主页图_公司名称, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1主页图_箭头1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1主页图_供应商, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox注册LOGO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox加密锁, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel历史版本右键.ResumeLayout(False)
        Me.Panel历史版本右键.PerformLayout()
        Me.ContextMenuStrip1盘点.ResumeLayout(False)
        Me.Panel注册LOGO.ResumeLayout(False)
        Me.Panel注册LOGO.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ContextMenuStrip1出入库单右键.ResumeLayout(False)
        Me.Panel1首页图框.ResumeLayout(False)
        Me.Panel1首页图框.PerformLayout()
        Me.ContextMenuStrip1出入库右键.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1分页.ResumeLayout(False)
        Me.Panel1分页.PerformLayout()
        Me.Panel1入库商品方式查看搜索工具.ResumeLayout(False)
        Me.Panel1入库商品方式查看搜索工具.PerformLayout()
        Me.Panel1入库工具条上.ResumeLayout(False)
        Me.Panel1入库工具条上.PerformLayout()
        Me.TabPage1按商品方式查看.ResumeLayout(False)
        Me.TabPage1按商品方式查看.PerformLayout()
        Me.TabPage1按客户方式查看.ResumeLayout(False)
        Me.TabPage1按客户方式查看.PerformLayout()
        Me.TabControl1入库选项卡.ResumeLayout(False)
        Me.Panel1入库底部工具.ResumeLayout(False)
        Me.Panel1入库底部工具.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel2库存盘点DGV.ResumeLayout(False)
        Me.Panel2库存盘点DGV.PerformLayout()
        Me.Panel2库存盘点.ResumeLayout(False)
        Me.Panel2库存盘点.PerformLayout()
        Me.TabPage1库存盘点.ResumeLayout(False)
        Me.TabPage1库存盘点.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ContextMenuStrip1报警入库.ResumeLayout(False)
        Me.Panel1库存报警.ResumeLayout(False)
        Me.Panel1库存报警.PerformLayout()
        Me.TabPage1库存报警.ResumeLayout(False)
        Me.TabPage1库存报警.PerformLayout()
        Me.Panel1商品入库信息DGV框.ResumeLayout(False)
        Me.Panel1商品入库信息DGV框.PerformLayout()
        Me.Panel1商品入库信息框.ResumeLayout(False)
        Me.Panel1商品入库信息框.PerformLayout()
        Me.FlowLayoutPanel1选项卡排列.ResumeLayout(False)
        Me.FlowLayoutPanel1选项卡排列.PerformLayout()
        Me.TabPage1商品入库信息.ResumeLayout(False)
        Me.TabPage1商品入库信息.PerformLayout()
        Me.TabPage1系统功能导航.ResumeLayout(False)
        Me.TabPage1系统功能导航.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.Panel1父框.ResumeLayout(False)
        Me.Panel1父框.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
