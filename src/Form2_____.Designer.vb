<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_产品组合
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1组合编号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1组合商品 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column组合备注 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1排序 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1组合时间 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1组合ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1修改 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column1删除 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ComboBox1排序 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1添加新组合 = New System.Windows.Forms.Button()
        Me.Button1开始搜索 = New System.Windows.Forms.Button()
        Me.TextBox1搜索编号 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Column1商品ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1编号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1图片 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Column1名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1助记码 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1分类 = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.Column1自定义3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1自定义4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1自定义5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1自定义6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.SplitContainer1)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(878, 537)
        Me.Panel1.TabIndex = 1
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(12, 34)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox2)
        Me.SplitContainer1.Size = New System.Drawing.Size(854, 491)
        Me.SplitContainer1.SplitterDistance = 245
        Me.SplitContainer1.SplitterWidth = 14
        Me.SplitContainer1.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DataGridView1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(854, 245)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "已建组合"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1组合编号, Me.Column1组合商品, Me.Column组合备注, Me.Column1排序, Me.Column1组合时间, Me.Column1组合ID, Me.Column1修改, Me.Column1删除})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 17)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(848, 225)
        Me.DataGridView1.TabIndex = 0
        '
        'Column1组合编号
        '
        Me.Column1组合编号.HeaderText = "组合编号"
        Me.Column1组合编号.Name = "Column1组合编号"
        Me.Column1组合编号.ReadOnly = True
        '
        'Column1组合商品
        '
        Me.Column1组合商品.HeaderText = "组合商品"
        Me.Column1组合商品.Name = "Column1组合商品"
        Me.Column1组合商品.ReadOnly = True
        Me.Column1组合商品.Width = 300
        '
        'Column组合备注
        '
        Me.Column组合备注.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column组合备注.HeaderText = "组合备注"
        Me.Column组合备注.Name = "Column组合备注"
        Me.Column组合备注.ReadOnly = True
        '
        'Column1排序
        '
        Me.Column1排序.HeaderText = "排序"
        Me.Column1排序.Name = "Column1排序"
        Me.Column1排序.ReadOnly = True
        '
        'Column1组合时间
        '
        Me.Column1组合时间.HeaderText = "组合时间"
        Me.Column1组合时间.Name = "Column1组合时间"
        Me.Column1组合时间.ReadOnly = True
        Me.Column1组合时间.Width = 120
        '
        'Column1组合ID
        '
        Me.Column1组合ID.HeaderText = "组合ID"
        Me.Column1组合ID.Name = "Column1组合ID"
        Me.Column1组合ID.ReadOnly = True
        Me.Column1组合ID.Visible = False
        '
        'Column1修改
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.NullValue = "修改"
        Me.Column1修改.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column1修改.HeaderText = "修改"
        Me.Column1修改.Name = "Column1修改"
        Me.Column1修改.ReadOnly = True
        Me.Column1修改.Text = "修改"
        Me.Column1修改.Width = 50
        '
        'Column1删除
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.NullValue = "删除"
        Me.Column1删除.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column1删除.HeaderText = "删除"
        Me.Column1删除.Name = "Column1删除"
        Me.Column1删除.ReadOnly = True
        Me.Column1删除.Text = "删除"
        Me.Column1删除.Width = 50
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.DataGridView2)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(854, 232)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "当前组合内容"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AllowUserToResizeRows = False
        Me.DataGridView2.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1商品ID, Me.Column1编号, Me.Column1图片, Me.Column1名称, Me.Column1助记码, Me.Column1分类, Me.Column1规格, Me.Column1单位, Me.Column1库存, Me.Column1入库价, Me.Column1入库价合计, Me.Column1出库价, Me.Column1出库小计金额, Me.Column1条码, Me.Column1报警数, Me.Column1备注, Me.Column1自定义1, Me.Column1自定义2, Me.Column1自定义3, Me.Column1自定义4, Me.Column1自定义5, Me.Column1自定义6})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2.Location = New System.Drawing.Point(3, 17)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.RowTemplate.Height = 100
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(848, 212)
        Me.DataGridView2.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.ComboBox1排序)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Button1添加新组合)
        Me.Panel2.Controls.Add(Me.Button1开始搜索)
        Me.Panel2.Controls.Add(Me.TextBox1搜索编号)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(12, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(854, 25)
        Me.Panel2.TabIndex = 2
        '
        'ComboBox1排序
        '
        Me.ComboBox1排序.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1排序.FormattingEnabled = True
        Me.ComboBox1排序.Items.AddRange(New Object() {"更新时间正序", "更新时间倒序", "组合名称正序", "已有排序"})
        Me.ComboBox1排序.Location = New System.Drawing.Point(495, 1)
        Me.ComboBox1排序.Name = "ComboBox1排序"
        Me.ComboBox1排序.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1排序.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(406, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "排序及建组合"
        '
        'Button1添加新组合
        '
        Me.Button1添加新组合.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1添加新组合.BackgroundImage = Global.norrivan.My.Resources.Resources.全白色背景baner1366x220
        Me.Button1添加新组合.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1添加新组合.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1添加新组合.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1添加新组合.Image = Global.norrivan.My.Resources.Resources.拷贝
        Me.Button1添加新组合.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1添加新组合.Location = New System.Drawing.Point(738, 0)
        Me.Button1添加新组合.Name = "Button1添加新组合"
        Me.Button1添加新组合.Size = New System.Drawing.Size(113, 23)
        Me.Button1添加新组合.TabIndex = 3
        Me.Button1添加新组合.Text = "添加新组合"
        Me.Button1添加新组合.UseVisualStyleBackColor = True
        '
        'Button1开始搜索
        '
        Me.Button1开始搜索.BackgroundImage = Global.norrivan.My.Resources.Resources.全白色背景baner1366x220
        Me.Button1开始搜索.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1开始搜索.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1开始搜索.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1开始搜索.Image = Global.norrivan.My.Resources.Resources.搜索
        Me.Button1开始搜索.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1开始搜索.Location = New System.Drawing.Point(302, 0)
        Me.Button1开始搜索.Name = "Button1开始搜索"
        Me.Button1开始搜索.Size = New System.Drawing.Size(98, 23)
        Me.Button1开始搜索.TabIndex = 2
        Me.Button1开始搜索.Text = "开始搜索"
        Me.Button1开始搜索.UseVisualStyleBackColor = True
        '
        'TextBox1搜索编号
        '
        Me.TextBox1搜索编号.Location = New System.Drawing.Point(62, 1)
        Me.TextBox1搜索编号.Name = "TextBox1搜索编号"
        Me.TextBox1搜索编号.Size = New System.Drawing.Size(234, 21)
        Me.TextBox1搜索编号.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "搜索组合:"
        '
        'Column1商品ID
        '
        Me.Column1商品ID.HeaderText = "商品ID"
        Me.Column1商品ID.MinimumWidth = 60
        Me.Column1商品ID.Name = "Column1商品ID"
        Me.Column1商品ID.ReadOnly = True
        Me.Column1商品ID.Width = 60
        '
        'Column1编号
        '
        Me.Column1编号.HeaderText = "编号"
        Me.Column1编号.Name = "Column1编号"
        Me.Column1编号.ReadOnly = True
        Me.Column1编号.Width = 80
        '
        'Column1图片
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.NullValue = Nothing
        Me.Column1图片.DefaultCellStyle = DataGridViewCellStyle15
        Me.Column1图片.HeaderText = "图片"
        Me.Column1图片.Image = Global.norrivan.My.Resources.Resources.nopic
        Me.Column1图片.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Stretch
        Me.Column1图片.MinimumWidth = 80
        Me.Column1图片.Name = "Column1图片"
        Me.Column1图片.ReadOnly = True
        Me.Column1图片.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Column1名称
        '
        Me.Column1名称.HeaderText = "名称"
        Me.Column1名称.Name = "Column1名称"
        Me.Column1名称.ReadOnly = True
        Me.Column1名称.Width = 200
        '
        'Column1助记码
        '
        Me.Column1助记码.HeaderText = "助记码"
        Me.Column1助记码.Name = "Column1助记码"
        Me.Column1助记码.ReadOnly = True
        Me.Column1助记码.Width = 80
        '
        'Column1分类
        '
        Me.Column1分类.HeaderText = "分类"
        Me.Column1分类.Name = "Column1分类"
        Me.Column1分类.ReadOnly = True
        '
        'Column1规格
        '
        Me.Column1规格.HeaderText = "规格"
        Me.Column1规格.Name = "Column1规格"
        Me.Column1规格.ReadOnly = True
        Me.Column1规格.Width = 80
        '
        'Column1单位
        '
        Me.Column1单位.HeaderText = "单位"
        Me.Column1单位.Name = "Column1单位"
        Me.Column1单位.ReadOnly = True
        Me.Column1单位.Width = 60
        '
        'Column1库存
        '
        Me.Column1库存.HeaderText = "库存"
        Me.Column1库存.MinimumWidth = 60
        Me.Column1库存.Name = "Column1库存"
        Me.Column1库存.ReadOnly = True
        Me.Column1库存.Width = 60
        '
        'Column1入库价
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle4.Format = "N2"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.Column1入库价.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column1入库价.HeaderText = "入库价"
        Me.Column1入库价.Name = "Column1入库价"
        Me.Column1入库价.ReadOnly = True
        '
        'Column1入库价合计
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle5.Format = "N2"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.Column1入库价合计.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column1入库价合计.HeaderText = "入库价合计"
        Me.Column1入库价合计.Name = "Column1入库价合计"
        Me.Column1入库价合计.ReadOnly = True
        '
        'Column1出库价
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle6.Format = "N2"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.Column1出库价.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column1出库价.HeaderText = "出库价"
        Me.Column1出库价.Name = "Column1出库价"
        Me.Column1出库价.ReadOnly = True
        '
        'Column1出库小计金额
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.Column1出库小计金额.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column1出库小计金额.HeaderText = "出库小计金额"
        Me.Column1出库小计金额.Name = "Column1出库小计金额"
        Me.Column1出库小计金额.ReadOnly = True
        '
        'Column1条码
        '
        Me.Column1条码.HeaderText = "条码"
        Me.Column1条码.Name = "Column1条码"
        Me.Column1条码.ReadOnly = True
        Me.Column1条码.Width = 70
        '
        'Column1报警数
        '
        DataGridViewCellStyle8.Format = "N0"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.Column1报警数.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column1报警数.HeaderText = "报警数"
        Me.Column1报警数.Name = "Column1报警数"
        Me.Column1报警数.ReadOnly = True
        Me.Column1报警数.Width = 60
        '
        'Column1备注
        '
        Me.Column1备注.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1备注.HeaderText = "备注"
        Me.Column1备注.MinimumWidth = 151
        Me.Column1备注.Name = "Column1备注"
        Me.Column1备注.ReadOnly = True
        '
        'Column1自定义1
        '
        Me.Column1自定义1.HeaderText = "自定义1"
        Me.Column1自定义1.Name = "Column1自定义1"
        Me.Column1自定义1.ReadOnly = True
        '
        'Column1自定义2
        '
        Me.Column1自定义2.HeaderText = "自定义2"
        Me.Column1自定义2.Name = "Column1自定义2"
        Me.Column1自定义2.ReadOnly = True
        '
        'Column1自定义3
        '
        Me.Column1自定义3.HeaderText = "自定义3"
        Me.Column1自定义3.Name = "Column1自定义3"
        Me.Column1自定义3.ReadOnly = True
        '
        'Column1自定义4
        '
        Me.Column1自定义4.HeaderText = "自定义4"
        Me.Column1自定义4.Name = "Column1自定义4"
        Me.Column1自定义4.ReadOnly = True
        '
        'Column1自定义5
        '
        Me.Column1自定义5.HeaderText = "自定义5"
        Me.Column1自定义5.Name = "Column1自定义5"
        Me.Column1自定义5.ReadOnly = True
        '
        'Column1自定义6
        '
        Me.Column1自定义6.HeaderText = "自定义6"
        Me.Column1自定义6.Name = "Column1自定义6"
        Me.Column1自定义6.ReadOnly = True
        '
        'Form2_产品组合
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.norrivan.My.Resources.Resources.背景图片
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(878, 537)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2_产品组合"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "产品组合"
        Me.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1开始搜索 As System.Windows.Forms.Button
    Friend WithEvents TextBox1搜索编号 As System.Windows.Forms.TextBox
    Friend WithEvents Button1添加新组合 As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Column1组合编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1组合商品 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column组合备注 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1排序 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1组合时间 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1组合ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1修改 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column1删除 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1排序 As System.Windows.Forms.ComboBox
    Friend WithEvents Column1商品ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1图片 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Column1名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1助记码 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1分类 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1规格 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1单位 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1库存 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库价 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库价合计 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1出库价 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1出库小计金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1条码 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1报警数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1备注 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义6 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
