Partial Class Form_利润分析
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_利润分析))
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.GroupBox1支出信息 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox1自定义费用支出 = New System.Windows.Forms.GroupBox
        Me.DataGridView1自定义费用支出 = New System.Windows.Forms.DataGridView
        Me.Column1自定义费用支出_序号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1自定义费用支出_日期 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1自定义费用支出_状态 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1自定义费用支出_金额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1自定义费用支出_备注 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1自定义费用支出_自定义费用ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1进货支出 = New System.Windows.Forms.GroupBox
        Me.DataGridView1进货支出 = New System.Windows.Forms.DataGridView
        Me.Column1进货_单据日期 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1进货_客户名称 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1进货_编号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1进货_数量 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1进货_总额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1进货_仓管员 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1进货_进出料人 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1进货_项目名称 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1进货_合同编号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1进货_备注 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1进货_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button1自定义费用 = New System.Windows.Forms.Button
        Me.CheckBox1同时使用自定义费用 = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label支出计算 = New System.Windows.Forms.Label
        Me.Label利润计算 = New System.Windows.Forms.Label
        Me.Label收入计算 = New System.Windows.Forms.Label
        Me.Panel1入库工具条上 = New System.Windows.Forms.Panel
        Me.Button入库_上月 = New System.Windows.Forms.Button
        Me.Button1打印 = New System.Windows.Forms.Button
        Me.Button入库_今天 = New System.Windows.Forms.Button
        Me.Button入库_昨天 = New System.Windows.Forms.Button
        Me.Button入库_本年 = New System.Windows.Forms.Button
        Me.Button入库_本季 = New System.Windows.Forms.Button
        Me.Button入库_本月 = New System.Windows.Forms.Button
        Me.Button入库_本周 = New System.Windows.Forms.Button
        Me.Button1入库_开始查询 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.DateTimePicker1入库_查询时间2 = New System.Windows.Forms.DateTimePicker
        Me.TextBox1入库_查询条件 = New System.Windows.Forms.TextBox
        Me.DateTimePicker1入库_查询时间1 = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.GroupBox1收入信息 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox1自定义费用收入 = New System.Windows.Forms.GroupBox
        Me.DataGridView1自定义费用收入 = New System.Windows.Forms.DataGridView
        Me.Column1自定义费用收入_序号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1自定义费用收入_日期 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1自定义费用收入_状态 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1自定义费用收入_金额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1自定义费用收入_备注 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1自定义费用收入_自定义费用ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GroupBox1出货收入 = New System.Windows.Forms.GroupBox
        Me.DataGridView1出货收入 = New System.Windows.Forms.DataGridView
        Me.Column1出货_单据日期 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1出货_客户名称 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1出货_编号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1出货_数量 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1出货_总额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1出货_仓管员 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1出货_进出料人 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1出货_项目名称 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1出货_合同编号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1出货_备注 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1出货_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label7 = New System.Windows.Forms.Label
        Me.ComboBox付款状态 = New System.Windows.Forms.ComboBox
        Me.GroupBox1支出信息.SuspendLayout()
        Me.GroupBox1自定义费用支出.SuspendLayout()
        CType(Me.DataGridView1自定义费用支出, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1进货支出.SuspendLayout()
        CType(Me.DataGridView1进货支出, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel1入库工具条上.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox1收入信息.SuspendLayout()
        Me.GroupBox1自定义费用收入.SuspendLayout()
        CType(Me.DataGridView1自定义费用收入, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1出货收入.SuspendLayout()
        CType(Me.DataGridView1出货收入, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1支出信息
        '
        Me.GroupBox1支出信息.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1支出信息.Controls.Add(Me.Label5)
        Me.GroupBox1支出信息.Controls.Add(Me.GroupBox1自定义费用支出)
        Me.GroupBox1支出信息.Controls.Add(Me.GroupBox1进货支出)
        Me.GroupBox1支出信息.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1支出信息.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1支出信息.Name = "GroupBox1支出信息"
        Me.GroupBox1支出信息.Size = New System.Drawing.Size(1202, 263)
        Me.GroupBox1支出信息.TabIndex = 0
        Me.GroupBox1支出信息.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(3, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 19)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "支出信息"
        '
        'GroupBox1自定义费用支出
        '
        Me.GroupBox1自定义费用支出.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1自定义费用支出.Controls.Add(Me.DataGridView1自定义费用支出)
        Me.GroupBox1自定义费用支出.Location = New System.Drawing.Point(677, 20)
        Me.GroupBox1自定义费用支出.Name = "GroupBox1自定义费用支出"
        Me.GroupBox1自定义费用支出.Size = New System.Drawing.Size(519, 237)
        Me.GroupBox1自定义费用支出.TabIndex = 1
        Me.GroupBox1自定义费用支出.TabStop = False
        Me.GroupBox1自定义费用支出.Text = "自定义费用支出明细"
        '
        'DataGridView1自定义费用支出
        '
        Me.DataGridView1自定义费用支出.BackgroundColor = System.Drawing.SystemColors.InactiveBorder
        Me.DataGridView1自定义费用支出.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1自定义费用支出.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1自定义费用支出_序号, Me.Column1自定义费用支出_日期, Me.Column1自定义费用支出_状态, Me.Column1自定义费用支出_金额, Me.Column1自定义费用支出_备注, Me.Column1自定义费用支出_自定义费用ID})
        Me.DataGridView1自定义费用支出.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1自定义费用支出.Location = New System.Drawing.Point(3, 17)
        Me.DataGridView1自定义费用支出.Name = "DataGridView1自定义费用支出"
        Me.DataGridView1自定义费用支出.ReadOnly = True
        Me.DataGridView1自定义费用支出.RowTemplate.Height = 23
        Me.DataGridView1自定义费用支出.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1自定义费用支出.Size = New System.Drawing.Size(513, 217)
        Me.DataGridView1自定义费用支出.TabIndex = 1
        '
        'Column1自定义费用支出_序号
        '
        Me.Column1自定义费用支出_序号.HeaderText = "序"
        Me.Column1自定义费用支出_序号.Name = "Column1自定义费用支出_序号"
        Me.Column1自定义费用支出_序号.ReadOnly = True
        Me.Column1自定义费用支出_序号.Width = 50
        '
        'Column1自定义费用支出_日期
        '
        Me.Column1自定义费用支出_日期.HeaderText = "日期"
        Me.Column1自定义费用支出_日期.Name = "Column1自定义费用支出_日期"
        Me.Column1自定义费用支出_日期.ReadOnly = True
        '
        'Column1自定义费用支出_状态
        '
        Me.Column1自定义费用支出_状态.HeaderText = "状态"
        Me.Column1自定义费用支出_状态.Name = "Column1自定义费用支出_状态"
        Me.Column1自定义费用支出_状态.ReadOnly = True
        '
        'Column1自定义费用支出_金额
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Column1自定义费用支出_金额.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column1自定义费用支出_金额.HeaderText = "金额"
        Me.Column1自定义费用支出_金额.Name = "Column1自定义费用支出_金额"
        Me.Column1自定义费用支出_金额.ReadOnly = True
        '
        'Column1自定义费用支出_备注
        '
        Me.Column1自定义费用支出_备注.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1自定义费用支出_备注.HeaderText = "备注"
        Me.Column1自定义费用支出_备注.Name = "Column1自定义费用支出_备注"
        Me.Column1自定义费用支出_备注.ReadOnly = True
        '
        'Column1自定义费用支出_自定义费用ID
        '
        Me.Column1自定义费用支出_自定义费用ID.HeaderText = "自定义费用ID"
        Me.Column1自定义费用支出_自定义费用ID.Name = "Column1自定义费用支出_自定义费用ID"
        Me.Column1自定义费用支出_自定义费用ID.ReadOnly = True
        Me.Column1自定义费用支出_自定义费用ID.Visible = False
        '
        'GroupBox1进货支出
        '
        Me.GroupBox1进货支出.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1进货支出.Controls.Add(Me.DataGridView1进货支出)
        Me.GroupBox1进货支出.Location = New System.Drawing.Point(8, 20)
        Me.GroupBox1进货支出.Name = "GroupBox1进货支出"
        Me.GroupBox1进货支出.Size = New System.Drawing.Size(663, 237)
        Me.GroupBox1进货支出.TabIndex = 0
        Me.GroupBox1进货支出.TabStop = False
        Me.GroupBox1进货支出.Text = "进货支出明细"
        '
        'DataGridView1进货支出
        '
        Me.DataGridView1进货支出.AllowUserToDeleteRows = False
        Me.DataGridView1进货支出.AllowUserToResizeRows = False
        Me.DataGridView1进货支出.BackgroundColor = System.Drawing.SystemColors.InactiveBorder
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1进货支出.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1进货支出.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1进货支出.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1进货_单据日期, Me.Column1进货_客户名称, Me.Column1进货_编号, Me.Column1进货_数量, Me.Column1进货_总额, Me.Column1进货_仓管员, Me.Column1进货_进出料人, Me.Column1进货_项目名称, Me.Column1进货_合同编号, Me.Column1进货_备注, Me.Column1进货_ID})
        Me.DataGridView1进货支出.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1进货支出.Location = New System.Drawing.Point(3, 17)
        Me.DataGridView1进货支出.Name = "DataGridView1进货支出"
        Me.DataGridView1进货支出.ReadOnly = True
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1进货支出.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridView1进货支出.RowHeadersVisible = False
        Me.DataGridView1进货支出.RowTemplate.Height = 23
        Me.DataGridView1进货支出.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1进货支出.Size = New System.Drawing.Size(657, 217)
        Me.DataGridView1进货支出.TabIndex = 1
        '
        'Column1进货_单据日期
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.Format = "yyyy-MM-dd"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.Column1进货_单据日期.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column1进货_单据日期.Frozen = True
        Me.Column1进货_单据日期.HeaderText = "日期"
        Me.Column1进货_单据日期.MinimumWidth = 8
        Me.Column1进货_单据日期.Name = "Column1进货_单据日期"
        Me.Column1进货_单据日期.ReadOnly = True
        Me.Column1进货_单据日期.Width = 80
        '
        'Column1进货_客户名称
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column1进货_客户名称.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column1进货_客户名称.Frozen = True
        Me.Column1进货_客户名称.HeaderText = "客户/供货商"
        Me.Column1进货_客户名称.MinimumWidth = 2
        Me.Column1进货_客户名称.Name = "Column1进货_客户名称"
        Me.Column1进货_客户名称.ReadOnly = True
        Me.Column1进货_客户名称.Width = 205
        '
        'Column1进货_编号
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1进货_编号.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column1进货_编号.HeaderText = "编号"
        Me.Column1进货_编号.Name = "Column1进货_编号"
        Me.Column1进货_编号.ReadOnly = True
        '
        'Column1进货_数量
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1进货_数量.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column1进货_数量.HeaderText = "数量"
        Me.Column1进货_数量.MinimumWidth = 8
        Me.Column1进货_数量.Name = "Column1进货_数量"
        Me.Column1进货_数量.ReadOnly = True
        Me.Column1进货_数量.Width = 80
        '
        'Column1进货_总额
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.Format = "C2"
        DataGridViewCellStyle7.NullValue = "0"
        Me.Column1进货_总额.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column1进货_总额.HeaderText = "总额"
        Me.Column1进货_总额.MinimumWidth = 8
        Me.Column1进货_总额.Name = "Column1进货_总额"
        Me.Column1进货_总额.ReadOnly = True
        Me.Column1进货_总额.Width = 80
        '
        'Column1进货_仓管员
        '
        Me.Column1进货_仓管员.HeaderText = "仓管员"
        Me.Column1进货_仓管员.MinimumWidth = 8
        Me.Column1进货_仓管员.Name = "Column1进货_仓管员"
        Me.Column1进货_仓管员.ReadOnly = True
        Me.Column1进货_仓管员.Width = 80
        '
        'Column1进货_进出料人
        '
        Me.Column1进货_进出料人.HeaderText = "进出料人"
        Me.Column1进货_进出料人.MinimumWidth = 50
        Me.Column1进货_进出料人.Name = "Column1进货_进出料人"
        Me.Column1进货_进出料人.ReadOnly = True
        '
        'Column1进货_项目名称
        '
        Me.Column1进货_项目名称.HeaderText = "项目名称"
        Me.Column1进货_项目名称.Name = "Column1进货_项目名称"
        Me.Column1进货_项目名称.ReadOnly = True
        '
        'Column1进货_合同编号
        '
        Me.Column1进货_合同编号.HeaderText = "合同编号"
        Me.Column1进货_合同编号.Name = "Column1进货_合同编号"
        Me.Column1进货_合同编号.ReadOnly = True
        '
        'Column1进货_备注
        '
        Me.Column1进货_备注.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1进货_备注.HeaderText = "备注"
        Me.Column1进货_备注.MinimumWidth = 50
        Me.Column1进货_备注.Name = "Column1进货_备注"
        Me.Column1进货_备注.ReadOnly = True
        '
        'Column1进货_ID
        '
        Me.Column1进货_ID.HeaderText = "进货订单ID"
        Me.Column1进货_ID.Name = "Column1进货_ID"
        Me.Column1进货_ID.ReadOnly = True
        Me.Column1进货_ID.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Button1自定义费用)
        Me.Panel1.Controls.Add(Me.CheckBox1同时使用自定义费用)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label支出计算)
        Me.Panel1.Controls.Add(Me.Label利润计算)
        Me.Panel1.Controls.Add(Me.Label收入计算)
        Me.Panel1.Controls.Add(Me.Panel1入库工具条上)
        Me.Panel1.Location = New System.Drawing.Point(4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1202, 70)
        Me.Panel1.TabIndex = 1
        '
        'Button1自定义费用
        '
        Me.Button1自定义费用.BackgroundImage = My.Resources.Resources._1366965707_6
        Me.Button1自定义费用.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1自定义费用.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1自定义费用.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1自定义费用.Image = My.Resources.Resources._21
        Me.Button1自定义费用.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1自定义费用.Location = New System.Drawing.Point(1086, 39)
        Me.Button1自定义费用.Name = "Button1自定义费用"
        Me.Button1自定义费用.Size = New System.Drawing.Size(107, 27)
        Me.Button1自定义费用.TabIndex = 9
        Me.Button1自定义费用.Text = "自定义费用"
        Me.Button1自定义费用.UseVisualStyleBackColor = True
        '
        'CheckBox1同时使用自定义费用
        '
        Me.CheckBox1同时使用自定义费用.AutoSize = True
        Me.CheckBox1同时使用自定义费用.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox1同时使用自定义费用.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CheckBox1同时使用自定义费用.Location = New System.Drawing.Point(863, 42)
        Me.CheckBox1同时使用自定义费用.Name = "CheckBox1同时使用自定义费用"
        Me.CheckBox1同时使用自定义费用.Size = New System.Drawing.Size(217, 24)
        Me.CheckBox1同时使用自定义费用.TabIndex = 7
        Me.CheckBox1同时使用自定义费用.Text = "包含自定义费用统计"
        Me.CheckBox1同时使用自定义费用.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("宋体", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(539, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 39)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "="
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(230, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 39)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "-"
        '
        'Label支出计算
        '
        Me.Label支出计算.AutoSize = True
        Me.Label支出计算.Font = New System.Drawing.Font("宋体", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label支出计算.ForeColor = System.Drawing.Color.Green
        Me.Label支出计算.Location = New System.Drawing.Point(262, 40)
        Me.Label支出计算.Name = "Label支出计算"
        Me.Label支出计算.Size = New System.Drawing.Size(111, 24)
        Me.Label支出计算.TabIndex = 2
        Me.Label支出计算.Text = "-5,665.66"
        '
        'Label利润计算
        '
        Me.Label利润计算.AutoSize = True
        Me.Label利润计算.Font = New System.Drawing.Font("宋体", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label利润计算.ForeColor = System.Drawing.Color.Green
        Me.Label利润计算.Location = New System.Drawing.Point(583, 40)
        Me.Label利润计算.Name = "Label利润计算"
        Me.Label利润计算.Size = New System.Drawing.Size(48, 24)
        Me.Label利润计算.TabIndex = 4
        Me.Label利润计算.Text = "111"
        '
        'Label收入计算
        '
        Me.Label收入计算.AutoSize = True
        Me.Label收入计算.Font = New System.Drawing.Font("宋体", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label收入计算.ForeColor = System.Drawing.Color.Green
        Me.Label收入计算.Location = New System.Drawing.Point(5, 40)
        Me.Label收入计算.Name = "Label收入计算"
        Me.Label收入计算.Size = New System.Drawing.Size(111, 24)
        Me.Label收入计算.TabIndex = 3
        Me.Label收入计算.Text = "23,221.23"
        '
        'Panel1入库工具条上
        '
        Me.Panel1入库工具条上.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1入库工具条上.Controls.Add(Me.ComboBox付款状态)
        Me.Panel1入库工具条上.Controls.Add(Me.Button入库_上月)
        Me.Panel1入库工具条上.Controls.Add(Me.Button1打印)
        Me.Panel1入库工具条上.Controls.Add(Me.Button入库_今天)
        Me.Panel1入库工具条上.Controls.Add(Me.Button入库_昨天)
        Me.Panel1入库工具条上.Controls.Add(Me.Button入库_本年)
        Me.Panel1入库工具条上.Controls.Add(Me.Button入库_本季)
        Me.Panel1入库工具条上.Controls.Add(Me.Button入库_本月)
        Me.Panel1入库工具条上.Controls.Add(Me.Button入库_本周)
        Me.Panel1入库工具条上.Controls.Add(Me.Button1入库_开始查询)
        Me.Panel1入库工具条上.Controls.Add(Me.DateTimePicker1入库_查询时间2)
        Me.Panel1入库工具条上.Controls.Add(Me.TextBox1入库_查询条件)
        Me.Panel1入库工具条上.Controls.Add(Me.DateTimePicker1入库_查询时间1)
        Me.Panel1入库工具条上.Controls.Add(Me.Label2)
        Me.Panel1入库工具条上.Controls.Add(Me.Label1)
        Me.Panel1入库工具条上.Controls.Add(Me.Label7)
        Me.Panel1入库工具条上.Location = New System.Drawing.Point(1, 5)
        Me.Panel1入库工具条上.Name = "Panel1入库工具条上"
        Me.Panel1入库工具条上.Size = New System.Drawing.Size(1196, 30)
        Me.Panel1入库工具条上.TabIndex = 1
        '
        'Button入库_上月
        '
        Me.Button入库_上月.BackgroundImage = CType(resources.GetObject("Button入库_上月.BackgroundImage"), System.Drawing.Image)
        Me.Button入库_上月.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button入库_上月.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button入库_上月.ForeColor = System.Drawing.Color.White
        Me.Button入库_上月.Location = New System.Drawing.Point(922, 2)
        Me.Button入库_上月.Name = "Button入库_上月"
        Me.Button入库_上月.Size = New System.Drawing.Size(50, 23)
        Me.Button入库_上月.TabIndex = 9
        Me.Button入库_上月.Text = "上月"
        Me.Button入库_上月.UseVisualStyleBackColor = True
        '
        'Button1打印
        '
        Me.Button1打印.BackgroundImage = My.Resources.Resources._1366965707_6
        Me.Button1打印.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1打印.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1打印.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1打印.Image = My.Resources.Resources._21
        Me.Button1打印.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1打印.Location = New System.Drawing.Point(1077, 2)
        Me.Button1打印.Name = "Button1打印"
        Me.Button1打印.Size = New System.Drawing.Size(116, 23)
        Me.Button1打印.TabIndex = 12
        Me.Button1打印.Text = "打印/报表/图表"
        Me.Button1打印.UseVisualStyleBackColor = True
        '
        'Button入库_今天
        '
        Me.Button入库_今天.BackgroundImage = CType(resources.GetObject("Button入库_今天.BackgroundImage"), System.Drawing.Image)
        Me.Button入库_今天.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button入库_今天.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button入库_今天.ForeColor = System.Drawing.Color.White
        Me.Button入库_今天.Location = New System.Drawing.Point(722, 2)
        Me.Button入库_今天.Name = "Button入库_今天"
        Me.Button入库_今天.Size = New System.Drawing.Size(50, 23)
        Me.Button入库_今天.TabIndex = 11
        Me.Button入库_今天.Text = "今天"
        Me.Button入库_今天.UseVisualStyleBackColor = True
        '
        'Button入库_昨天
        '
        Me.Button入库_昨天.BackgroundImage = CType(resources.GetObject("Button入库_昨天.BackgroundImage"), System.Drawing.Image)
        Me.Button入库_昨天.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button入库_昨天.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button入库_昨天.ForeColor = System.Drawing.Color.White
        Me.Button入库_昨天.Location = New System.Drawing.Point(772, 2)
        Me.Button入库_昨天.Name = "Button入库_昨天"
        Me.Button入库_昨天.Size = New System.Drawing.Size(50, 23)
        Me.Button入库_昨天.TabIndex = 8
        Me.Button入库_昨天.Text = "昨天"
        Me.Button入库_昨天.UseVisualStyleBackColor = True
        '
        'Button入库_本年
        '
        Me.Button入库_本年.BackgroundImage = CType(resources.GetObject("Button入库_本年.BackgroundImage"), System.Drawing.Image)
        Me.Button入库_本年.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button入库_本年.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button入库_本年.ForeColor = System.Drawing.Color.White
        Me.Button入库_本年.Location = New System.Drawing.Point(1022, 2)
        Me.Button入库_本年.Name = "Button入库_本年"
        Me.Button入库_本年.Size = New System.Drawing.Size(50, 23)
        Me.Button入库_本年.TabIndex = 10
        Me.Button入库_本年.Text = "本年"
        Me.Button入库_本年.UseVisualStyleBackColor = True
        '
        'Button入库_本季
        '
        Me.Button入库_本季.BackgroundImage = CType(resources.GetObject("Button入库_本季.BackgroundImage"), System.Drawing.Image)
        Me.Button入库_本季.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button入库_本季.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button入库_本季.ForeColor = System.Drawing.Color.White
        Me.Button入库_本季.Location = New System.Drawing.Point(972, 2)
        Me.Button入库_本季.Name = "Button入库_本季"
        Me.Button入库_本季.Size = New System.Drawing.Size(50, 23)
        Me.Button入库_本季.TabIndex = 9
        Me.Button入库_本季.Text = "本季"
        Me.Button入库_本季.UseVisualStyleBackColor = True
        '
        'Button入库_本月
        '
        Me.Button入库_本月.BackgroundImage = CType(resources.GetObject("Button入库_本月.BackgroundImage"), System.Drawing.Image)
        Me.Button入库_本月.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button入库_本月.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button入库_本月.ForeColor = System.Drawing.Color.White
        Me.Button入库_本月.Location = New System.Drawing.Point(872, 2)
        Me.Button入库_本月.Name = "Button入库_本月"
        Me.Button入库_本月.Size = New System.Drawing.Size(50, 23)
        Me.Button入库_本月.TabIndex = 8
        Me.Button入库_本月.Text = "本月"
        Me.Button入库_本月.UseVisualStyleBackColor = True
        '
        'Button入库_本周
        '
        Me.Button入库_本周.BackgroundImage = CType(resources.GetObject("Button入库_本周.BackgroundImage"), System.Drawing.Image)
        Me.Button入库_本周.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button入库_本周.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button入库_本周.ForeColor = System.Drawing.Color.White
        Me.Button入库_本周.Location = New System.Drawing.Point(822, 2)
        Me.Button入库_本周.Name = "Button入库_本周"
        Me.Button入库_本周.Size = New System.Drawing.Size(50, 23)
        Me.Button入库_本周.TabIndex = 7
        Me.Button入库_本周.Text = "本周"
        Me.Button入库_本周.UseVisualStyleBackColor = True
        '
        'Button1入库_开始查询
        '
        Me.Button1入库_开始查询.BackgroundImage = My.Resources.Resources._1366965707_6
        Me.Button1入库_开始查询.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1入库_开始查询.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1入库_开始查询.ForeColor = System.Drawing.Color.White
        Me.Button1入库_开始查询.Image = My.Resources.Resources._6
        Me.Button1入库_开始查询.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1入库_开始查询.Location = New System.Drawing.Point(498, 3)
        Me.Button1入库_开始查询.Name = "Button1入库_开始查询"
        Me.Button1入库_开始查询.Size = New System.Drawing.Size(86, 23)
        Me.Button1入库_开始查询.TabIndex = 5
        Me.Button1入库_开始查询.Text = "开始查询"
        Me.Button1入库_开始查询.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(3, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "查询"
        '
        'DateTimePicker1入库_查询时间2
        '
        Me.DateTimePicker1入库_查询时间2.Checked = False
        Me.DateTimePicker1入库_查询时间2.CustomFormat = "yyyy年MM月dd日"
        Me.DateTimePicker1入库_查询时间2.Location = New System.Drawing.Point(358, 5)
        Me.DateTimePicker1入库_查询时间2.Name = "DateTimePicker1入库_查询时间2"
        Me.DateTimePicker1入库_查询时间2.ShowCheckBox = True
        Me.DateTimePicker1入库_查询时间2.Size = New System.Drawing.Size(134, 21)
        Me.DateTimePicker1入库_查询时间2.TabIndex = 4
        Me.DateTimePicker1入库_查询时间2.Value = New Date(2013, 10, 14, 0, 0, 0, 0)
        '
        'TextBox1入库_查询条件
        '
        Me.TextBox1入库_查询条件.ForeColor = System.Drawing.Color.Gainsboro
        Me.TextBox1入库_查询条件.Location = New System.Drawing.Point(38, 5)
        Me.TextBox1入库_查询条件.Name = "TextBox1入库_查询条件"
        Me.TextBox1入库_查询条件.Size = New System.Drawing.Size(142, 21)
        Me.TextBox1入库_查询条件.TabIndex = 1
        Me.TextBox1入库_查询条件.Text = "客户名称/入库编号/进出料人/仓管员"
        '
        'DateTimePicker1入库_查询时间1
        '
        Me.DateTimePicker1入库_查询时间1.Checked = False
        Me.DateTimePicker1入库_查询时间1.CustomFormat = "yyyy年MM月dd日"
        Me.DateTimePicker1入库_查询时间1.Location = New System.Drawing.Point(201, 5)
        Me.DateTimePicker1入库_查询时间1.Name = "DateTimePicker1入库_查询时间1"
        Me.DateTimePicker1入库_查询时间1.ShowCheckBox = True
        Me.DateTimePicker1入库_查询时间1.Size = New System.Drawing.Size(134, 21)
        Me.DateTimePicker1入库_查询时间1.TabIndex = 3
        Me.DateTimePicker1入库_查询时间1.Value = New Date(2013, 10, 14, 0, 0, 0, 0)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(186, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(173, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "起始时间：                 至"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.Location = New System.Drawing.Point(4, 80)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1支出信息)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox1收入信息)
        Me.SplitContainer1.Size = New System.Drawing.Size(1202, 526)
        Me.SplitContainer1.SplitterDistance = 263
        Me.SplitContainer1.SplitterWidth = 10
        Me.SplitContainer1.TabIndex = 2
        '
        'GroupBox1收入信息
        '
        Me.GroupBox1收入信息.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1收入信息.Controls.Add(Me.Label6)
        Me.GroupBox1收入信息.Controls.Add(Me.GroupBox1自定义费用收入)
        Me.GroupBox1收入信息.Controls.Add(Me.GroupBox1出货收入)
        Me.GroupBox1收入信息.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1收入信息.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1收入信息.Name = "GroupBox1收入信息"
        Me.GroupBox1收入信息.Size = New System.Drawing.Size(1202, 253)
        Me.GroupBox1收入信息.TabIndex = 1
        Me.GroupBox1收入信息.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(6, -1)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(89, 19)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "收入信息"
        '
        'GroupBox1自定义费用收入
        '
        Me.GroupBox1自定义费用收入.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1自定义费用收入.Controls.Add(Me.DataGridView1自定义费用收入)
        Me.GroupBox1自定义费用收入.Location = New System.Drawing.Point(676, 20)
        Me.GroupBox1自定义费用收入.Name = "GroupBox1自定义费用收入"
        Me.GroupBox1自定义费用收入.Size = New System.Drawing.Size(519, 225)
        Me.GroupBox1自定义费用收入.TabIndex = 3
        Me.GroupBox1自定义费用收入.TabStop = False
        Me.GroupBox1自定义费用收入.Text = "自定义费用收入明细"
        '
        'DataGridView1自定义费用收入
        '
        Me.DataGridView1自定义费用收入.BackgroundColor = System.Drawing.SystemColors.InactiveBorder
        Me.DataGridView1自定义费用收入.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1自定义费用收入.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1自定义费用收入_序号, Me.Column1自定义费用收入_日期, Me.Column1自定义费用收入_状态, Me.Column1自定义费用收入_金额, Me.Column1自定义费用收入_备注, Me.Column1自定义费用收入_自定义费用ID})
        Me.DataGridView1自定义费用收入.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1自定义费用收入.Location = New System.Drawing.Point(3, 17)
        Me.DataGridView1自定义费用收入.Name = "DataGridView1自定义费用收入"
        Me.DataGridView1自定义费用收入.ReadOnly = True
        Me.DataGridView1自定义费用收入.RowTemplate.Height = 23
        Me.DataGridView1自定义费用收入.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1自定义费用收入.Size = New System.Drawing.Size(513, 205)
        Me.DataGridView1自定义费用收入.TabIndex = 1
        '
        'Column1自定义费用收入_序号
        '
        Me.Column1自定义费用收入_序号.HeaderText = "序"
        Me.Column1自定义费用收入_序号.Name = "Column1自定义费用收入_序号"
        Me.Column1自定义费用收入_序号.ReadOnly = True
        Me.Column1自定义费用收入_序号.Width = 50
        '
        'Column1自定义费用收入_日期
        '
        Me.Column1自定义费用收入_日期.HeaderText = "日期"
        Me.Column1自定义费用收入_日期.Name = "Column1自定义费用收入_日期"
        Me.Column1自定义费用收入_日期.ReadOnly = True
        '
        'Column1自定义费用收入_状态
        '
        Me.Column1自定义费用收入_状态.HeaderText = "状态"
        Me.Column1自定义费用收入_状态.Name = "Column1自定义费用收入_状态"
        Me.Column1自定义费用收入_状态.ReadOnly = True
        '
        'Column1自定义费用收入_金额
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Column1自定义费用收入_金额.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column1自定义费用收入_金额.HeaderText = "金额"
        Me.Column1自定义费用收入_金额.Name = "Column1自定义费用收入_金额"
        Me.Column1自定义费用收入_金额.ReadOnly = True
        '
        'Column1自定义费用收入_备注
        '
        Me.Column1自定义费用收入_备注.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1自定义费用收入_备注.HeaderText = "备注"
        Me.Column1自定义费用收入_备注.Name = "Column1自定义费用收入_备注"
        Me.Column1自定义费用收入_备注.ReadOnly = True
        '
        'Column1自定义费用收入_自定义费用ID
        '
        Me.Column1自定义费用收入_自定义费用ID.HeaderText = "自定义费用ID"
        Me.Column1自定义费用收入_自定义费用ID.Name = "Column1自定义费用收入_自定义费用ID"
        Me.Column1自定义费用收入_自定义费用ID.ReadOnly = True
        Me.Column1自定义费用收入_自定义费用ID.Visible = False
        '
        'GroupBox1出货收入
        '
        Me.GroupBox1出货收入.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1出货收入.Controls.Add(Me.DataGridView1出货收入)
        Me.GroupBox1出货收入.Location = New System.Drawing.Point(7, 20)
        Me.GroupBox1出货收入.Name = "GroupBox1出货收入"
        Me.GroupBox1出货收入.Size = New System.Drawing.Size(663, 225)
        Me.GroupBox1出货收入.TabIndex = 2
        Me.GroupBox1出货收入.TabStop = False
        Me.GroupBox1出货收入.Text = "出货收入明细"
        '
        'DataGridView1出货收入
        '
        Me.DataGridView1出货收入.AllowUserToDeleteRows = False
        Me.DataGridView1出货收入.AllowUserToResizeRows = False
        Me.DataGridView1出货收入.BackgroundColor = System.Drawing.SystemColors.InactiveBorder
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1出货收入.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridView1出货收入.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1出货收入.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1出货_单据日期, Me.Column1出货_客户名称, Me.Column1出货_编号, Me.Column1出货_数量, Me.Column1出货_总额, Me.Column1出货_仓管员, Me.Column1出货_进出料人, Me.Column1出货_项目名称, Me.Column1出货_合同编号, Me.Column1出货_备注, Me.Column1出货_ID})
        Me.DataGridView1出货收入.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1出货收入.Location = New System.Drawing.Point(3, 17)
        Me.DataGridView1出货收入.Name = "DataGridView1出货收入"
        Me.DataGridView1出货收入.ReadOnly = True
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1出货收入.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridView1出货收入.RowHeadersVisible = False
        Me.DataGridView1出货收入.RowTemplate.Height = 23
        Me.DataGridView1出货收入.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1出货收入.Size = New System.Drawing.Size(657, 205)
        Me.DataGridView1出货收入.TabIndex = 1
        '
        'Column1出货_单据日期
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.Format = "yyyy-MM-dd"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.Column1出货_单据日期.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column1出货_单据日期.Frozen = True
        Me.Column1出货_单据日期.HeaderText = "日期"
        Me.Column1出货_单据日期.MinimumWidth = 8
        Me.Column1出货_单据日期.Name = "Column1出货_单据日期"
        Me.Column1出货_单据日期.ReadOnly = True
        Me.Column1出货_单据日期.Width = 80
        '
        'Column1出货_客户名称
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column1出货_客户名称.DefaultCellStyle = DataGridViewCellStyle13
        Me.Column1出货_客户名称.Frozen = True
        Me.Column1出货_客户名称.HeaderText = "客户/供货商"
        Me.Column1出货_客户名称.MinimumWidth = 2
        Me.Column1出货_客户名称.Name = "Column1出货_客户名称"
        Me.Column1出货_客户名称.ReadOnly = True
        Me.Column1出货_客户名称.Width = 205
        '
        'Column1出货_编号
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1出货_编号.DefaultCellStyle = DataGridViewCellStyle14
        Me.Column1出货_编号.HeaderText = "编号"
        Me.Column1出货_编号.Name = "Column1出货_编号"
        Me.Column1出货_编号.ReadOnly = True
        '
        'Column1出货_数量
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1出货_数量.DefaultCellStyle = DataGridViewCellStyle15
        Me.Column1出货_数量.HeaderText = "数量"
        Me.Column1出货_数量.MinimumWidth = 8
        Me.Column1出货_数量.Name = "Column1出货_数量"
        Me.Column1出货_数量.ReadOnly = True
        Me.Column1出货_数量.Width = 80
        '
        'Column1出货_总额
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle16.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.Format = "C2"
        DataGridViewCellStyle16.NullValue = "0"
        Me.Column1出货_总额.DefaultCellStyle = DataGridViewCellStyle16
        Me.Column1出货_总额.HeaderText = "总额"
        Me.Column1出货_总额.MinimumWidth = 8
        Me.Column1出货_总额.Name = "Column1出货_总额"
        Me.Column1出货_总额.ReadOnly = True
        Me.Column1出货_总额.Width = 80
        '
        'Column1出货_仓管员
        '
        Me.Column1出货_仓管员.HeaderText = "仓管员"
        Me.Column1出货_仓管员.MinimumWidth = 8
        Me.Column1出货_仓管员.Name = "Column1出货_仓管员"
        Me.Column1出货_仓管员.ReadOnly = True
        Me.Column1出货_仓管员.Width = 80
        '
        'Column1出货_进出料人
        '
        Me.Column1出货_进出料人.HeaderText = "进出料人"
        Me.Column1出货_进出料人.MinimumWidth = 50
        Me.Column1出货_进出料人.Name = "Column1出货_进出料人"
        Me.Column1出货_进出料人.ReadOnly = True
        '
        'Column1出货_项目名称
        '
        Me.Column1出货_项目名称.HeaderText = "项目名称"
        Me.Column1出货_项目名称.Name = "Column1出货_项目名称"
        Me.Column1出货_项目名称.ReadOnly = True
        '
        'Column1出货_合同编号
        '
        Me.Column1出货_合同编号.HeaderText = "合同编号"
        Me.Column1出货_合同编号.Name = "Column1出货_合同编号"
        Me.Column1出货_合同编号.ReadOnly = True
        '
        'Column1出货_备注
        '
        Me.Column1出货_备注.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1出货_备注.HeaderText = "备注"
        Me.Column1出货_备注.MinimumWidth = 50
        Me.Column1出货_备注.Name = "Column1出货_备注"
        Me.Column1出货_备注.ReadOnly = True
        '
        'Column1出货_ID
        '
        Me.Column1出货_ID.HeaderText = "进货订单ID"
        Me.Column1出货_ID.Name = "Column1出货_ID"
        Me.Column1出货_ID.ReadOnly = True
        Me.Column1出货_ID.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(585, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 12)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "付款状态"
        '
        'ComboBox付款状态
        '
        Me.ComboBox付款状态.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox付款状态.FormattingEnabled = True
        Me.ComboBox付款状态.Items.AddRange(New Object() {"全部", "已付款", "未付款"})
        Me.ComboBox付款状态.Location = New System.Drawing.Point(641, 4)
        Me.ComboBox付款状态.Name = "ComboBox付款状态"
        Me.ComboBox付款状态.Size = New System.Drawing.Size(80, 20)
        Me.ComboBox付款状态.TabIndex = 33
        '
        'Form_利润分析
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.p_大
        Me.ClientSize = New System.Drawing.Size(1208, 608)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Form_利润分析"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "利润分析"
        Me.GroupBox1支出信息.ResumeLayout(False)
        Me.GroupBox1支出信息.PerformLayout()
        Me.GroupBox1自定义费用支出.ResumeLayout(False)
        CType(Me.DataGridView1自定义费用支出, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1进货支出.ResumeLayout(False)
        CType(Me.DataGridView1进货支出, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel1入库工具条上.ResumeLayout(False)
        Me.Panel1入库工具条上.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox1收入信息.ResumeLayout(False)
        Me.GroupBox1收入信息.PerformLayout()
        Me.GroupBox1自定义费用收入.ResumeLayout(False)
        CType(Me.DataGridView1自定义费用收入, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1出货收入.ResumeLayout(False)
        CType(Me.DataGridView1出货收入, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
