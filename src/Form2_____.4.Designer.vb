<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_订单合并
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Column1_合并_名称 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1_合并_单号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1_合并_时间 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1_合并_备注 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1_合并_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.打印预览ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.打印ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.导出ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.修改ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.删除ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Button1添加合并订单 = New System.Windows.Forms.Button
        Me.Button1开始搜索 = New System.Windows.Forms.Button
        Me.TextBox1搜索 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.Column1商品编码 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1商品名称 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1规格 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1单位 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1数量 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1单价 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1金额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1备注 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1助记码 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1条码 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1入库价 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1出库价 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1自定义1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1自定义2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1自定义3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1自定义4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1自定义5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1自定义6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1订单产品id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.Resources.blue
        Me.Panel1.Controls.Add(Me.SplitContainer1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1208, 608)
        Me.Panel1.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataGridView1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.DataGridView2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1208, 608)
        Me.SplitContainer1.SplitterDistance = 287
        Me.SplitContainer1.TabIndex = 0
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1_合并_名称, Me.Column1_合并_单号, Me.Column1_合并_时间, Me.Column1_合并_备注, Me.Column1_合并_ID})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.Location = New System.Drawing.Point(3, 36)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(1202, 248)
        Me.DataGridView1.TabIndex = 1
        '
        'Column1_合并_名称
        '
        Me.Column1_合并_名称.HeaderText = "名称"
        Me.Column1_合并_名称.Name = "Column1_合并_名称"
        Me.Column1_合并_名称.ReadOnly = True
        '
        'Column1_合并_单号
        '
        Me.Column1_合并_单号.HeaderText = "单号"
        Me.Column1_合并_单号.MinimumWidth = 300
        Me.Column1_合并_单号.Name = "Column1_合并_单号"
        Me.Column1_合并_单号.ReadOnly = True
        Me.Column1_合并_单号.Width = 300
        '
        'Column1_合并_时间
        '
        Me.Column1_合并_时间.HeaderText = "时间"
        Me.Column1_合并_时间.MinimumWidth = 150
        Me.Column1_合并_时间.Name = "Column1_合并_时间"
        Me.Column1_合并_时间.ReadOnly = True
        Me.Column1_合并_时间.Width = 150
        '
        'Column1_合并_备注
        '
        Me.Column1_合并_备注.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1_合并_备注.HeaderText = "备注"
        Me.Column1_合并_备注.Name = "Column1_合并_备注"
        Me.Column1_合并_备注.ReadOnly = True
        '
        'Column1_合并_ID
        '
        Me.Column1_合并_ID.HeaderText = "ID"
        Me.Column1_合并_ID.Name = "Column1_合并_ID"
        Me.Column1_合并_ID.ReadOnly = True
        Me.Column1_合并_ID.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("宋体", 12.0!)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.打印预览ToolStripMenuItem, Me.打印ToolStripMenuItem, Me.导出ToolStripMenuItem, Me.ToolStripMenuItem2, Me.修改ToolStripMenuItem, Me.ToolStripMenuItem1, Me.删除ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(145, 146)
        '
        '打印预览ToolStripMenuItem
        '
        Me.打印预览ToolStripMenuItem.Name = "打印预览ToolStripMenuItem"
        Me.打印预览ToolStripMenuItem.Size = New System.Drawing.Size(144, 26)
        Me.打印预览ToolStripMenuItem.Text = "打印预览"
        '
        '打印ToolStripMenuItem
        '
        Me.打印ToolStripMenuItem.Name = "打印ToolStripMenuItem"
        Me.打印ToolStripMenuItem.Size = New System.Drawing.Size(144, 26)
        Me.打印ToolStripMenuItem.Text = "打印"
        Me.打印ToolStripMenuItem.Visible = False
        '
        '导出ToolStripMenuItem
        '
        Me.导出ToolStripMenuItem.Name = "导出ToolStripMenuItem"
        Me.导出ToolStripMenuItem.Size = New System.Drawing.Size(144, 26)
        Me.导出ToolStripMenuItem.Text = "导出excel"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(141, 6)
        '
        '修改ToolStripMenuItem
        '
        Me.修改ToolStripMenuItem.Name = "修改ToolStripMenuItem"
        Me.修改ToolStripMenuItem.Size = New System.Drawing.Size(144, 26)
        Me.修改ToolStripMenuItem.Text = "修改名称"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(141, 6)
        '
        '删除ToolStripMenuItem
        '
        Me.删除ToolStripMenuItem.Name = "删除ToolStripMenuItem"
        Me.删除ToolStripMenuItem.Size = New System.Drawing.Size(144, 26)
        Me.删除ToolStripMenuItem.Text = "删除"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.Button1添加合并订单)
        Me.Panel2.Controls.Add(Me.Button1开始搜索)
        Me.Panel2.Controls.Add(Me.TextBox1搜索)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1202, 27)
        Me.Panel2.TabIndex = 0
        '
        'Button1添加合并订单
        '
        Me.Button1添加合并订单.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1添加合并订单.BackgroundImage = My.Resources.Resources.a5
        Me.Button1添加合并订单.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1添加合并订单.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1添加合并订单.ForeColor = System.Drawing.Color.White
        Me.Button1添加合并订单.Location = New System.Drawing.Point(1079, 3)
        Me.Button1添加合并订单.Name = "Button1添加合并订单"
        Me.Button1添加合并订单.Size = New System.Drawing.Size(114, 23)
        Me.Button1添加合并订单.TabIndex = 3
        Me.Button1添加合并订单.Text = "添加合并订单"
        Me.Button1添加合并订单.UseVisualStyleBackColor = True
        '
        'Button1开始搜索
        '
        Me.Button1开始搜索.Location = New System.Drawing.Point(316, 3)
        Me.Button1开始搜索.Name = "Button1开始搜索"
        Me.Button1开始搜索.Size = New System.Drawing.Size(75, 23)
        Me.Button1开始搜索.TabIndex = 2
        Me.Button1开始搜索.Text = "查找"
        Me.Button1开始搜索.UseVisualStyleBackColor = True
        '
        'TextBox1搜索
        '
        Me.TextBox1搜索.Location = New System.Drawing.Point(74, 3)
        Me.TextBox1搜索.Name = "TextBox1搜索"
        Me.TextBox1搜索.Size = New System.Drawing.Size(236, 21)
        Me.TextBox1搜索.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "合并订单"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AllowUserToOrderColumns = True
        Me.DataGridView2.AllowUserToResizeRows = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridView2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView2.BackgroundColor = System.Drawing.Color.AliceBlue
        Me.DataGridView2.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1商品编码, Me.Column1商品名称, Me.Column1规格, Me.Column1单位, Me.Column1数量, Me.Column1单价, Me.Column1金额, Me.Column1备注, Me.Column1助记码, Me.Column1条码, Me.Column1入库价, Me.Column1出库价, Me.Column1自定义1, Me.Column1自定义2, Me.Column1自定义3, Me.Column1自定义4, Me.Column1自定义5, Me.Column1自定义6, Me.Column1订单产品id})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView2.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.RowTemplate.Height = 23
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(1208, 317)
        Me.DataGridView2.TabIndex = 1
        '
        'Column1商品编码
        '
        Me.Column1商品编码.HeaderText = "编码"
        Me.Column1商品编码.Name = "Column1商品编码"
        Me.Column1商品编码.ReadOnly = True
        Me.Column1商品编码.Width = 70
        '
        'Column1商品名称
        '
        Me.Column1商品名称.HeaderText = "名称"
        Me.Column1商品名称.MinimumWidth = 150
        Me.Column1商品名称.Name = "Column1商品名称"
        Me.Column1商品名称.ReadOnly = True
        Me.Column1商品名称.Width = 200
        '
        'Column1规格
        '
        Me.Column1规格.HeaderText = "规格"
        Me.Column1规格.MinimumWidth = 70
        Me.Column1规格.Name = "Column1规格"
        Me.Column1规格.ReadOnly = True
        Me.Column1规格.Width = 70
        '
        'Column1单位
        '
        Me.Column1单位.HeaderText = "单位"
        Me.Column1单位.MinimumWidth = 50
        Me.Column1单位.Name = "Column1单位"
        Me.Column1单位.ReadOnly = True
        Me.Column1单位.Width = 50
        '
        'Column1数量
        '
        Me.Column1数量.HeaderText = "数量"
        Me.Column1数量.MinimumWidth = 60
        Me.Column1数量.Name = "Column1数量"
        Me.Column1数量.ReadOnly = True
        Me.Column1数量.Width = 60
        '
        'Column1单价
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle7.Format = "N3"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.Column1单价.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column1单价.HeaderText = "单价"
        Me.Column1单价.MinimumWidth = 50
        Me.Column1单价.Name = "Column1单价"
        Me.Column1单价.ReadOnly = True
        '
        'Column1金额
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle8.Format = "N3"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.Column1金额.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column1金额.HeaderText = "金额"
        Me.Column1金额.MinimumWidth = 80
        Me.Column1金额.Name = "Column1金额"
        Me.Column1金额.ReadOnly = True
        Me.Column1金额.Width = 120
        '
        'Column1备注
        '
        Me.Column1备注.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1备注.HeaderText = "备注"
        Me.Column1备注.MinimumWidth = 80
        Me.Column1备注.Name = "Column1备注"
        Me.Column1备注.ReadOnly = True
        '
        'Column1助记码
        '
        Me.Column1助记码.HeaderText = "助记码"
        Me.Column1助记码.Name = "Column1助记码"
        Me.Column1助记码.ReadOnly = True
        '
        'Column1条码
        '
        Me.Column1条码.HeaderText = "条码"
        Me.Column1条码.Name = "Column1条码"
        Me.Column1条码.ReadOnly = True
        '
        'Column1入库价
        '
        DataGridViewCellStyle1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Column1入库价.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column1入库价.HeaderText = "入库价"
        Me.Column1入库价.Name = "Column1入库价"
        Me.Column1入库价.ReadOnly = True
        Me.Column1入库价.Visible = False
        '
        'Column1出库价
        '
        DataGridViewCellStyle6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Column1出库价.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column1出库价.HeaderText = "出库价"
        Me.Column1出库价.Name = "Column1出库价"
        Me.Column1出库价.ReadOnly = True
        Me.Column1出库价.Visible = False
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
        'Column1订单产品id
        '
        Me.Column1订单产品id.HeaderText = "订单产品id"
        Me.Column1订单产品id.Name = "Column1订单产品id"
        Me.Column1订单产品id.ReadOnly = True
        '
        'Form2_订单合并
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1208, 608)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Form2_订单合并"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "订单合并"
        Me.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1搜索 As System.Windows.Forms.TextBox
    Friend WithEvents Button1开始搜索 As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button1添加合并订单 As System.Windows.Forms.Button
    Friend WithEvents Column1_合并_名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1_合并_单号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1_合并_时间 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1_合并_备注 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1_合并_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 打印ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 删除ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 修改ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 导出ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 打印预览ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Column1商品编码 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1商品名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1规格 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1单位 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1数量 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1单价 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1备注 As System.Windows.Forms.DataGridViewTextBoxColumn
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
End Class
