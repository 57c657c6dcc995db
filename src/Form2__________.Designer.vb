<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_出入库商品详细列表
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

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2_出入库商品详细列表))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DataGridView1入库商品列表_合计 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1合计图片 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.DataGridView1入库商品列表 = New System.Windows.Forms.DataGridView()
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
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button1下月 = New System.Windows.Forms.Button()
        Me.Button1上月 = New System.Windows.Forms.Button()
        Me.Button入库_今天 = New System.Windows.Forms.Button()
        Me.Button入库_昨天 = New System.Windows.Forms.Button()
        Me.Button入库_本年 = New System.Windows.Forms.Button()
        Me.Button入库_本季 = New System.Windows.Forms.Button()
        Me.Button入库_本月 = New System.Windows.Forms.Button()
        Me.Button入库_本周 = New System.Windows.Forms.Button()
        Me.Button1打印 = New System.Windows.Forms.Button()
        Me.DateTimePicker1入库商品方式搜索日期2 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker1入库商品方式搜索日期1 = New System.Windows.Forms.DateTimePicker()
        Me.Label1gs = New System.Windows.Forms.Label()
        Me.ComboBox1客户名称 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView1入库商品列表_合计, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1入库商品列表, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1208, 608)
        Me.Panel1.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.DataGridView1入库商品列表_合计)
        Me.GroupBox1.Controls.Add(Me.DataGridView1入库商品列表)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 41)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1184, 555)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "数据列表"
        '
        'DataGridView1入库商品列表_合计
        '
        Me.DataGridView1入库商品列表_合计.AllowUserToDeleteRows = False
        Me.DataGridView1入库商品列表_合计.AllowUserToResizeRows = False
        Me.DataGridView1入库商品列表_合计.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1入库商品列表_合计.BackgroundColor = System.Drawing.SystemColors.InactiveBorder
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1入库商品列表_合计.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridView1入库商品列表_合计.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1入库商品列表_合计.ColumnHeadersVisible = False
        Me.DataGridView1入库商品列表_合计.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn13, Me.Column1合计图片, Me.Column1, Me.Column2, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn1入库按商品方式查看数量, Me.DataGridViewTextBoxColumn1入库商品方式价格, Me.DataGridViewTextBoxColumn1入库商品方式金额, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.DataGridViewTextBoxColumn21, Me.DataGridViewTextBoxColumn22, Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27})
        Me.DataGridView1入库商品列表_合计.Location = New System.Drawing.Point(6, 509)
        Me.DataGridView1入库商品列表_合计.Name = "DataGridView1入库商品列表_合计"
        Me.DataGridView1入库商品列表_合计.RowHeadersVisible = False
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridView1入库商品列表_合计.RowsDefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridView1入库商品列表_合计.RowTemplate.Height = 23
        Me.DataGridView1入库商品列表_合计.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DataGridView1入库商品列表_合计.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1入库商品列表_合计.Size = New System.Drawing.Size(1175, 26)
        Me.DataGridView1入库商品列表_合计.TabIndex = 4
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle27.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle27.NullValue = "合计："
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn5.Frozen = True
        Me.DataGridViewTextBoxColumn5.HeaderText = "序号"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.Frozen = True
        Me.DataGridViewTextBoxColumn6.HeaderText = "标记"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 50
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.Frozen = True
        Me.DataGridViewTextBoxColumn13.HeaderText = "时间"
        Me.DataGridViewTextBoxColumn13.MinimumWidth = 10
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 120
        '
        'Column1合计图片
        '
        Me.Column1合计图片.Frozen = True
        Me.Column1合计图片.HeaderText = "Column1"
        Me.Column1合计图片.Name = "Column1合计图片"
        '
        'Column1
        '
        Me.Column1.Frozen = True
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.Visible = False
        '
        'Column2
        '
        Me.Column2.Frozen = True
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.Frozen = True
        Me.DataGridViewTextBoxColumn14.HeaderText = "名称"
        Me.DataGridViewTextBoxColumn14.MinimumWidth = 10
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "编码"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'DataGridViewTextBoxColumn1入库按商品方式查看数量
        '
        DataGridViewCellStyle28.NullValue = "0"
        Me.DataGridViewTextBoxColumn1入库按商品方式查看数量.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridViewTextBoxColumn1入库按商品方式查看数量.HeaderText = "数量"
        Me.DataGridViewTextBoxColumn1入库按商品方式查看数量.MinimumWidth = 8
        Me.DataGridViewTextBoxColumn1入库按商品方式查看数量.Name = "DataGridViewTextBoxColumn1入库按商品方式查看数量"
        Me.DataGridViewTextBoxColumn1入库按商品方式查看数量.Width = 80
        '
        'DataGridViewTextBoxColumn1入库商品方式价格
        '
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle29.Font = New System.Drawing.Font("仿宋", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle29.Format = "N2"
        DataGridViewCellStyle29.NullValue = Nothing
        Me.DataGridViewTextBoxColumn1入库商品方式价格.DefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridViewTextBoxColumn1入库商品方式价格.HeaderText = "单价"
        Me.DataGridViewTextBoxColumn1入库商品方式价格.MinimumWidth = 8
        Me.DataGridViewTextBoxColumn1入库商品方式价格.Name = "DataGridViewTextBoxColumn1入库商品方式价格"
        Me.DataGridViewTextBoxColumn1入库商品方式价格.Width = 80
        '
        'DataGridViewTextBoxColumn1入库商品方式金额
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("仿宋", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle1.Format = "N2"
        DataGridViewCellStyle1.NullValue = "0"
        Me.DataGridViewTextBoxColumn1入库商品方式金额.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn1入库商品方式金额.HeaderText = "总额"
        Me.DataGridViewTextBoxColumn1入库商品方式金额.Name = "DataGridViewTextBoxColumn1入库商品方式金额"
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "单位"
        Me.DataGridViewTextBoxColumn19.MinimumWidth = 6
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.Width = 60
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "规格"
        Me.DataGridViewTextBoxColumn20.MinimumWidth = 10
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.Width = 120
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "进出料人"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "项目名称"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "合同编号"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn24.HeaderText = "备注"
        Me.DataGridViewTextBoxColumn24.MinimumWidth = 100
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "库存预警"
        Me.DataGridViewTextBoxColumn25.MinimumWidth = 55
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.Visible = False
        Me.DataGridViewTextBoxColumn25.Width = 55
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "数据库id"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.Visible = False
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "fuid"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.Visible = False
        '
        'DataGridView1入库商品列表
        '
        Me.DataGridView1入库商品列表.AllowUserToDeleteRows = False
        Me.DataGridView1入库商品列表.AllowUserToResizeRows = False
        Me.DataGridView1入库商品列表.BackgroundColor = System.Drawing.SystemColors.InactiveBorder
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1入库商品列表.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridView1入库商品列表.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1入库商品列表.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1入库商品方式_序号, Me.Column1入库商品方式_标记, Me.Column1入库商品方式_时间, Me.Column1入库商品方式_商品图片, Me.Column1入库商品方式_商品图片2, Me.Column1入库商品方式_商品名称, Me.Column1入库商品方式_助记码, Me.Column1入库商品方式_商品编码, Me.Column1入库商品方式_数量, Me.Column1入库商品方式_价格, Me.Column1入库商品方式_总额, Me.Column1入库商品方式_单位, Me.Column1入库商品方式_规格, Me.Column1入库商品方式_进出料人, Me.Column1入库商品方式_项目名称, Me.Column1入库商品方式_合同编号, Me.Column1入库商品方式_备注, Me.Column1入库商品方式_数据库id, Me.Column1入库商品方式_fuid, Me.Column1入库商品方式_产品ID})
        Me.DataGridView1入库商品列表.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1入库商品列表.Location = New System.Drawing.Point(3, 17)
        Me.DataGridView1入库商品列表.Name = "DataGridView1入库商品列表"
        Me.DataGridView1入库商品列表.ReadOnly = True
        Me.DataGridView1入库商品列表.RowHeadersVisible = False
        Me.DataGridView1入库商品列表.RowTemplate.Height = 100
        Me.DataGridView1入库商品列表.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1入库商品列表.Size = New System.Drawing.Size(1178, 535)
        Me.DataGridView1入库商品列表.TabIndex = 2
        '
        'Column1入库商品方式_序号
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1入库商品方式_序号.DefaultCellStyle = DataGridViewCellStyle15
        Me.Column1入库商品方式_序号.Frozen = True
        Me.Column1入库商品方式_序号.HeaderText = "序号"
        Me.Column1入库商品方式_序号.Name = "Column1入库商品方式_序号"
        Me.Column1入库商品方式_序号.ReadOnly = True
        Me.Column1入库商品方式_序号.Width = 50
        '
        'Column1入库商品方式_标记
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1入库商品方式_标记.DefaultCellStyle = DataGridViewCellStyle16
        Me.Column1入库商品方式_标记.Frozen = True
        Me.Column1入库商品方式_标记.HeaderText = "标记"
        Me.Column1入库商品方式_标记.Name = "Column1入库商品方式_标记"
        Me.Column1入库商品方式_标记.ReadOnly = True
        Me.Column1入库商品方式_标记.Width = 50
        '
        'Column1入库商品方式_时间
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.Format = "D"
        DataGridViewCellStyle17.NullValue = Nothing
        Me.Column1入库商品方式_时间.DefaultCellStyle = DataGridViewCellStyle17
        Me.Column1入库商品方式_时间.Frozen = True
        Me.Column1入库商品方式_时间.HeaderText = "时间"
        Me.Column1入库商品方式_时间.MinimumWidth = 10
        Me.Column1入库商品方式_时间.Name = "Column1入库商品方式_时间"
        Me.Column1入库商品方式_时间.ReadOnly = True
        Me.Column1入库商品方式_时间.Width = 120
        '
        'Column1入库商品方式_商品图片
        '
        Me.Column1入库商品方式_商品图片.Frozen = True
        Me.Column1入库商品方式_商品图片.HeaderText = "图片"
        Me.Column1入库商品方式_商品图片.Image = Global.norrivan.My.Resources.Resources.C
        Me.Column1入库商品方式_商品图片.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Stretch
        Me.Column1入库商品方式_商品图片.Name = "Column1入库商品方式_商品图片"
        Me.Column1入库商品方式_商品图片.ReadOnly = True
        '
        'Column1入库商品方式_商品图片2
        '
        Me.Column1入库商品方式_商品图片2.Frozen = True
        Me.Column1入库商品方式_商品图片2.HeaderText = "商品图片2"
        Me.Column1入库商品方式_商品图片2.Name = "Column1入库商品方式_商品图片2"
        Me.Column1入库商品方式_商品图片2.ReadOnly = True
        Me.Column1入库商品方式_商品图片2.Visible = False
        '
        'Column1入库商品方式_商品名称
        '
        Me.Column1入库商品方式_商品名称.Frozen = True
        Me.Column1入库商品方式_商品名称.HeaderText = "名称"
        Me.Column1入库商品方式_商品名称.MinimumWidth = 10
        Me.Column1入库商品方式_商品名称.Name = "Column1入库商品方式_商品名称"
        Me.Column1入库商品方式_商品名称.ReadOnly = True
        '
        'Column1入库商品方式_助记码
        '
        Me.Column1入库商品方式_助记码.HeaderText = "助记码"
        Me.Column1入库商品方式_助记码.Name = "Column1入库商品方式_助记码"
        Me.Column1入库商品方式_助记码.ReadOnly = True
        '
        'Column1入库商品方式_商品编码
        '
        Me.Column1入库商品方式_商品编码.HeaderText = "编码"
        Me.Column1入库商品方式_商品编码.Name = "Column1入库商品方式_商品编码"
        Me.Column1入库商品方式_商品编码.ReadOnly = True
        '
        'Column1入库商品方式_数量
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.Format = "N0"
        DataGridViewCellStyle18.NullValue = "0"
        Me.Column1入库商品方式_数量.DefaultCellStyle = DataGridViewCellStyle18
        Me.Column1入库商品方式_数量.HeaderText = "数量"
        Me.Column1入库商品方式_数量.MinimumWidth = 8
        Me.Column1入库商品方式_数量.Name = "Column1入库商品方式_数量"
        Me.Column1入库商品方式_数量.ReadOnly = True
        Me.Column1入库商品方式_数量.Width = 80
        '
        'Column1入库商品方式_价格
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle19.Font = New System.Drawing.Font("仿宋", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle19.Format = "N2"
        DataGridViewCellStyle19.NullValue = "0"
        Me.Column1入库商品方式_价格.DefaultCellStyle = DataGridViewCellStyle19
        Me.Column1入库商品方式_价格.HeaderText = "单价"
        Me.Column1入库商品方式_价格.MinimumWidth = 8
        Me.Column1入库商品方式_价格.Name = "Column1入库商品方式_价格"
        Me.Column1入库商品方式_价格.ReadOnly = True
        Me.Column1入库商品方式_价格.Width = 80
        '
        'Column1入库商品方式_总额
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle20.Font = New System.Drawing.Font("仿宋", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle20.Format = "N2"
        DataGridViewCellStyle20.NullValue = "0"
        Me.Column1入库商品方式_总额.DefaultCellStyle = DataGridViewCellStyle20
        Me.Column1入库商品方式_总额.HeaderText = "总额"
        Me.Column1入库商品方式_总额.Name = "Column1入库商品方式_总额"
        Me.Column1入库商品方式_总额.ReadOnly = True
        '
        'Column1入库商品方式_单位
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1入库商品方式_单位.DefaultCellStyle = DataGridViewCellStyle21
        Me.Column1入库商品方式_单位.HeaderText = "单位"
        Me.Column1入库商品方式_单位.MinimumWidth = 6
        Me.Column1入库商品方式_单位.Name = "Column1入库商品方式_单位"
        Me.Column1入库商品方式_单位.ReadOnly = True
        Me.Column1入库商品方式_单位.Width = 60
        '
        'Column1入库商品方式_规格
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1入库商品方式_规格.DefaultCellStyle = DataGridViewCellStyle22
        Me.Column1入库商品方式_规格.HeaderText = "规格"
        Me.Column1入库商品方式_规格.MinimumWidth = 10
        Me.Column1入库商品方式_规格.Name = "Column1入库商品方式_规格"
        Me.Column1入库商品方式_规格.ReadOnly = True
        Me.Column1入库商品方式_规格.Width = 120
        '
        'Column1入库商品方式_进出料人
        '
        Me.Column1入库商品方式_进出料人.HeaderText = "进出料人"
        Me.Column1入库商品方式_进出料人.Name = "Column1入库商品方式_进出料人"
        Me.Column1入库商品方式_进出料人.ReadOnly = True
        '
        'Column1入库商品方式_项目名称
        '
        Me.Column1入库商品方式_项目名称.HeaderText = "项目名称"
        Me.Column1入库商品方式_项目名称.Name = "Column1入库商品方式_项目名称"
        Me.Column1入库商品方式_项目名称.ReadOnly = True
        '
        'Column1入库商品方式_合同编号
        '
        Me.Column1入库商品方式_合同编号.HeaderText = "合同编号"
        Me.Column1入库商品方式_合同编号.Name = "Column1入库商品方式_合同编号"
        Me.Column1入库商品方式_合同编号.ReadOnly = True
        '
        'Column1入库商品方式_备注
        '
        Me.Column1入库商品方式_备注.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1入库商品方式_备注.HeaderText = "备注"
        Me.Column1入库商品方式_备注.MinimumWidth = 100
        Me.Column1入库商品方式_备注.Name = "Column1入库商品方式_备注"
        Me.Column1入库商品方式_备注.ReadOnly = True
        '
        'Column1入库商品方式_数据库id
        '
        Me.Column1入库商品方式_数据库id.HeaderText = "库存预警"
        Me.Column1入库商品方式_数据库id.MinimumWidth = 55
        Me.Column1入库商品方式_数据库id.Name = "Column1入库商品方式_数据库id"
        Me.Column1入库商品方式_数据库id.ReadOnly = True
        Me.Column1入库商品方式_数据库id.Visible = False
        Me.Column1入库商品方式_数据库id.Width = 55
        '
        'Column1入库商品方式_fuid
        '
        Me.Column1入库商品方式_fuid.HeaderText = "数据库id"
        Me.Column1入库商品方式_fuid.Name = "Column1入库商品方式_fuid"
        Me.Column1入库商品方式_fuid.ReadOnly = True
        Me.Column1入库商品方式_fuid.Visible = False
        '
        'Column1入库商品方式_产品ID
        '
        Me.Column1入库商品方式_产品ID.HeaderText = "fuid"
        Me.Column1入库商品方式_产品ID.Name = "Column1入库商品方式_产品ID"
        Me.Column1入库商品方式_产品ID.ReadOnly = True
        Me.Column1入库商品方式_产品ID.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.Button1下月)
        Me.Panel2.Controls.Add(Me.Button1上月)
        Me.Panel2.Controls.Add(Me.Button入库_今天)
        Me.Panel2.Controls.Add(Me.Button入库_昨天)
        Me.Panel2.Controls.Add(Me.Button入库_本年)
        Me.Panel2.Controls.Add(Me.Button入库_本季)
        Me.Panel2.Controls.Add(Me.Button入库_本月)
        Me.Panel2.Controls.Add(Me.Button入库_本周)
        Me.Panel2.Controls.Add(Me.Button1打印)
        Me.Panel2.Controls.Add(Me.DateTimePicker1入库商品方式搜索日期2)
        Me.Panel2.Controls.Add(Me.DateTimePicker1入库商品方式搜索日期1)
        Me.Panel2.Controls.Add(Me.Label1gs)
        Me.Panel2.Controls.Add(Me.ComboBox1客户名称)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Location = New System.Drawing.Point(12, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1184, 35)
        Me.Panel2.TabIndex = 0
        '
        'Button1下月
        '
        Me.Button1下月.BackgroundImage = Global.norrivan.My.Resources.Resources.renmin
        Me.Button1下月.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1下月.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1下月.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1下月.Location = New System.Drawing.Point(671, 6)
        Me.Button1下月.Name = "Button1下月"
        Me.Button1下月.Size = New System.Drawing.Size(56, 23)
        Me.Button1下月.TabIndex = 31
        Me.Button1下月.Text = "下月"
        Me.Button1下月.UseVisualStyleBackColor = True
        '
        'Button1上月
        '
        Me.Button1上月.BackgroundImage = Global.norrivan.My.Resources.Resources.renmin
        Me.Button1上月.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1上月.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1上月.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1上月.Location = New System.Drawing.Point(616, 6)
        Me.Button1上月.Name = "Button1上月"
        Me.Button1上月.Size = New System.Drawing.Size(56, 23)
        Me.Button1上月.TabIndex = 30
        Me.Button1上月.Text = "上月"
        Me.Button1上月.UseVisualStyleBackColor = True
        '
        'Button入库_今天
        '
        Me.Button入库_今天.BackgroundImage = CType(resources.GetObject("Button入库_今天.BackgroundImage"), System.Drawing.Image)
        Me.Button入库_今天.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button入库_今天.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button入库_今天.ForeColor = System.Drawing.Color.White
        Me.Button入库_今天.Location = New System.Drawing.Point(757, 6)
        Me.Button入库_今天.Name = "Button入库_今天"
        Me.Button入库_今天.Size = New System.Drawing.Size(46, 23)
        Me.Button入库_今天.TabIndex = 29
        Me.Button入库_今天.Text = "今天"
        Me.Button入库_今天.UseVisualStyleBackColor = True
        '
        'Button入库_昨天
        '
        Me.Button入库_昨天.BackgroundImage = CType(resources.GetObject("Button入库_昨天.BackgroundImage"), System.Drawing.Image)
        Me.Button入库_昨天.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button入库_昨天.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button入库_昨天.ForeColor = System.Drawing.Color.White
        Me.Button入库_昨天.Location = New System.Drawing.Point(805, 6)
        Me.Button入库_昨天.Name = "Button入库_昨天"
        Me.Button入库_昨天.Size = New System.Drawing.Size(46, 23)
        Me.Button入库_昨天.TabIndex = 26
        Me.Button入库_昨天.Text = "昨天"
        Me.Button入库_昨天.UseVisualStyleBackColor = True
        '
        'Button入库_本年
        '
        Me.Button入库_本年.BackgroundImage = CType(resources.GetObject("Button入库_本年.BackgroundImage"), System.Drawing.Image)
        Me.Button入库_本年.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button入库_本年.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button入库_本年.ForeColor = System.Drawing.Color.White
        Me.Button入库_本年.Location = New System.Drawing.Point(997, 6)
        Me.Button入库_本年.Name = "Button入库_本年"
        Me.Button入库_本年.Size = New System.Drawing.Size(46, 23)
        Me.Button入库_本年.TabIndex = 28
        Me.Button入库_本年.Text = "本年"
        Me.Button入库_本年.UseVisualStyleBackColor = True
        '
        'Button入库_本季
        '
        Me.Button入库_本季.BackgroundImage = CType(resources.GetObject("Button入库_本季.BackgroundImage"), System.Drawing.Image)
        Me.Button入库_本季.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button入库_本季.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button入库_本季.ForeColor = System.Drawing.Color.White
        Me.Button入库_本季.Location = New System.Drawing.Point(949, 6)
        Me.Button入库_本季.Name = "Button入库_本季"
        Me.Button入库_本季.Size = New System.Drawing.Size(46, 23)
        Me.Button入库_本季.TabIndex = 27
        Me.Button入库_本季.Text = "本季"
        Me.Button入库_本季.UseVisualStyleBackColor = True
        '
        'Button入库_本月
        '
        Me.Button入库_本月.BackgroundImage = CType(resources.GetObject("Button入库_本月.BackgroundImage"), System.Drawing.Image)
        Me.Button入库_本月.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button入库_本月.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button入库_本月.ForeColor = System.Drawing.Color.White
        Me.Button入库_本月.Location = New System.Drawing.Point(901, 6)
        Me.Button入库_本月.Name = "Button入库_本月"
        Me.Button入库_本月.Size = New System.Drawing.Size(46, 23)
        Me.Button入库_本月.TabIndex = 25
        Me.Button入库_本月.Text = "本月"
        Me.Button入库_本月.UseVisualStyleBackColor = True
        '
        'Button入库_本周
        '
        Me.Button入库_本周.BackgroundImage = CType(resources.GetObject("Button入库_本周.BackgroundImage"), System.Drawing.Image)
        Me.Button入库_本周.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button入库_本周.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button入库_本周.ForeColor = System.Drawing.Color.White
        Me.Button入库_本周.Location = New System.Drawing.Point(853, 6)
        Me.Button入库_本周.Name = "Button入库_本周"
        Me.Button入库_本周.Size = New System.Drawing.Size(46, 23)
        Me.Button入库_本周.TabIndex = 24
        Me.Button入库_本周.Text = "本周"
        Me.Button入库_本周.UseVisualStyleBackColor = True
        '
        'Button1打印
        '
        Me.Button1打印.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1打印.BackgroundImage = Global.norrivan.My.Resources.Resources.renmin
        Me.Button1打印.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1打印.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1打印.ForeColor = System.Drawing.Color.White
        Me.Button1打印.Image = Global.norrivan.My.Resources.Resources.B
        Me.Button1打印.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1打印.Location = New System.Drawing.Point(1048, 3)
        Me.Button1打印.Name = "Button1打印"
        Me.Button1打印.Size = New System.Drawing.Size(133, 29)
        Me.Button1打印.TabIndex = 23
        Me.Button1打印.Text = "打印入库单"
        Me.Button1打印.UseVisualStyleBackColor = True
        '
        'DateTimePicker1入库商品方式搜索日期2
        '
        Me.DateTimePicker1入库商品方式搜索日期2.Checked = False
        Me.DateTimePicker1入库商品方式搜索日期2.CustomFormat = "yyyy-MM-dd"
        Me.DateTimePicker1入库商品方式搜索日期2.Location = New System.Drawing.Point(482, 7)
        Me.DateTimePicker1入库商品方式搜索日期2.Name = "DateTimePicker1入库商品方式搜索日期2"
        Me.DateTimePicker1入库商品方式搜索日期2.ShowCheckBox = True
        Me.DateTimePicker1入库商品方式搜索日期2.Size = New System.Drawing.Size(133, 21)
        Me.DateTimePicker1入库商品方式搜索日期2.TabIndex = 10
        Me.DateTimePicker1入库商品方式搜索日期2.Value = New Date(2013, 10, 14, 0, 0, 0, 0)
        '
        'DateTimePicker1入库商品方式搜索日期1
        '
        Me.DateTimePicker1入库商品方式搜索日期1.Checked = False
        Me.DateTimePicker1入库商品方式搜索日期1.CustomFormat = "yyyy-MM-dd"
        Me.DateTimePicker1入库商品方式搜索日期1.Location = New System.Drawing.Point(330, 7)
        Me.DateTimePicker1入库商品方式搜索日期1.Name = "DateTimePicker1入库商品方式搜索日期1"
        Me.DateTimePicker1入库商品方式搜索日期1.ShowCheckBox = True
        Me.DateTimePicker1入库商品方式搜索日期1.Size = New System.Drawing.Size(125, 21)
        Me.DateTimePicker1入库商品方式搜索日期1.TabIndex = 9
        Me.DateTimePicker1入库商品方式搜索日期1.Value = New Date(2013, 10, 14, 0, 0, 0, 0)
        '
        'Label1gs
        '
        Me.Label1gs.AutoSize = True
        Me.Label1gs.Location = New System.Drawing.Point(3, 11)
        Me.Label1gs.Name = "Label1gs"
        Me.Label1gs.Size = New System.Drawing.Size(59, 12)
        Me.Label1gs.TabIndex = 1
        Me.Label1gs.Text = "客户名称:"
        '
        'ComboBox1客户名称
        '
        Me.ComboBox1客户名称.FormattingEnabled = True
        Me.ComboBox1客户名称.Location = New System.Drawing.Point(68, 7)
        Me.ComboBox1客户名称.Name = "ComboBox1客户名称"
        Me.ComboBox1客户名称.Size = New System.Drawing.Size(239, 20)
        Me.ComboBox1客户名称.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(315, 11)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(161, 12)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "入库商品方式查看入库日期："
        '
        'Form2_出入库商品详细列表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.norrivan.My.Resources.Resources.A
        Me.ClientSize = New System.Drawing.Size(1208, 608)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Form2_出入库商品详细列表"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "商品出入库详细列表"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DataGridView1入库商品列表_合计, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1入库商品列表, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents DataGridView1入库商品列表 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView1入库商品列表_合计 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1gs As System.Windows.Forms.Label
    Friend WithEvents ComboBox1客户名称 As System.Windows.Forms.ComboBox
    Friend WithEvents DateTimePicker1入库商品方式搜索日期2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker1入库商品方式搜索日期1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1合计图片 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1入库按商品方式查看数量 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1入库商品方式价格 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1入库商品方式金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库商品方式_序号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库商品方式_标记 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库商品方式_时间 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库商品方式_商品图片 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column1入库商品方式_商品图片2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库商品方式_商品名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库商品方式_助记码 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库商品方式_商品编码 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库商品方式_数量 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库商品方式_价格 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库商品方式_总额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库商品方式_单位 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库商品方式_规格 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库商品方式_进出料人 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库商品方式_项目名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库商品方式_合同编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库商品方式_备注 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库商品方式_数据库id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库商品方式_fuid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库商品方式_产品ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button1打印 As System.Windows.Forms.Button
    Friend WithEvents Button入库_今天 As System.Windows.Forms.Button
    Friend WithEvents Button入库_昨天 As System.Windows.Forms.Button
    Friend WithEvents Button入库_本年 As System.Windows.Forms.Button
    Friend WithEvents Button入库_本季 As System.Windows.Forms.Button
    Friend WithEvents Button入库_本月 As System.Windows.Forms.Button
    Friend WithEvents Button入库_本周 As System.Windows.Forms.Button
    Friend WithEvents Button1下月 As System.Windows.Forms.Button
    Friend WithEvents Button1上月 As System.Windows.Forms.Button
End Class
