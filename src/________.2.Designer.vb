<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 商品详细历史记录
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Column1商品名称 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1编号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1规格 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1单位 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1入库 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1出库 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1库存结余 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1单价 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1金额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1时间 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1fuid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1标识 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.属于订单ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.导出ExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Button1关闭窗口 = New System.Windows.Forms.Button
        Me.Label1库存 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.DataGridView1盘点修正 = New System.Windows.Forms.DataGridView
        Me.DGV_盘点_修正日期 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGV_盘点_修正人 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGV_盘点_修正前库存 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGV_盘点_修正库存 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DGV_盘点_备注 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DataGridView1盘点修正, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.DataGridView1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1031, 444)
        Me.Panel1.TabIndex = 0
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.ActiveCaption
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1商品名称, Me.Column1编号, Me.Column1规格, Me.Column1单位, Me.Column1入库, Me.Column1出库, Me.Column1库存结余, Me.Column1单价, Me.Column1金额, Me.Column1时间, Me.Column1fuid, Me.Column1标识})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(1031, 444)
        Me.DataGridView1.TabIndex = 0
        '
        'Column1商品名称
        '
        Me.Column1商品名称.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1商品名称.HeaderText = "商品名称"
        Me.Column1商品名称.Name = "Column1商品名称"
        Me.Column1商品名称.ReadOnly = True
        '
        'Column1编号
        '
        Me.Column1编号.HeaderText = "编号"
        Me.Column1编号.Name = "Column1编号"
        Me.Column1编号.ReadOnly = True
        '
        'Column1规格
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1规格.DefaultCellStyle = DataGridViewCellStyle1
        Me.Column1规格.HeaderText = "规格"
        Me.Column1规格.Name = "Column1规格"
        Me.Column1规格.ReadOnly = True
        '
        'Column1单位
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1单位.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column1单位.HeaderText = "单位"
        Me.Column1单位.Name = "Column1单位"
        Me.Column1单位.ReadOnly = True
        Me.Column1单位.Width = 60
        '
        'Column1入库
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Column1入库.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column1入库.HeaderText = "入库数量"
        Me.Column1入库.Name = "Column1入库"
        Me.Column1入库.ReadOnly = True
        Me.Column1入库.Width = 60
        '
        'Column1出库
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Column1出库.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column1出库.HeaderText = "出库数量"
        Me.Column1出库.Name = "Column1出库"
        Me.Column1出库.ReadOnly = True
        Me.Column1出库.Width = 60
        '
        'Column1库存结余
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1库存结余.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column1库存结余.FillWeight = 80.0!
        Me.Column1库存结余.HeaderText = "结余库存"
        Me.Column1库存结余.MinimumWidth = 80
        Me.Column1库存结余.Name = "Column1库存结余"
        Me.Column1库存结余.ReadOnly = True
        Me.Column1库存结余.Width = 80
        '
        'Column1单价
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Format = "0.00"
        DataGridViewCellStyle6.NullValue = "0.00"
        Me.Column1单价.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column1单价.HeaderText = "单价"
        Me.Column1单价.Name = "Column1单价"
        Me.Column1单价.ReadOnly = True
        Me.Column1单价.Width = 80
        '
        'Column1金额
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle7.Format = "0.00"
        DataGridViewCellStyle7.NullValue = "0.00"
        Me.Column1金额.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column1金额.HeaderText = "金额"
        Me.Column1金额.Name = "Column1金额"
        Me.Column1金额.ReadOnly = True
        Me.Column1金额.Width = 90
        '
        'Column1时间
        '
        Me.Column1时间.HeaderText = "时间"
        Me.Column1时间.Name = "Column1时间"
        Me.Column1时间.ReadOnly = True
        Me.Column1时间.Width = 150
        '
        'Column1fuid
        '
        Me.Column1fuid.HeaderText = "fuid"
        Me.Column1fuid.Name = "Column1fuid"
        Me.Column1fuid.ReadOnly = True
        Me.Column1fuid.Visible = False
        '
        'Column1标识
        '
        Me.Column1标识.HeaderText = "标识"
        Me.Column1标识.Name = "Column1标识"
        Me.Column1标识.ReadOnly = True
        Me.Column1标识.Visible = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Font = New System.Drawing.Font("宋体", 11.0!)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.属于订单ToolStripMenuItem, Me.ToolStripMenuItem1, Me.导出ExcelToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(299, 58)
        '
        '属于订单ToolStripMenuItem
        '
        Me.属于订单ToolStripMenuItem.Image = Global.norrivan.My.Resources.Resources.window_gtk
        Me.属于订单ToolStripMenuItem.Name = "属于订单ToolStripMenuItem"
        Me.属于订单ToolStripMenuItem.Size = New System.Drawing.Size(298, 24)
        Me.属于订单ToolStripMenuItem.Text = "相关订单"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(295, 6)
        '
        '导出ExcelToolStripMenuItem
        '
        Me.导出ExcelToolStripMenuItem.Image = Global.norrivan.My.Resources.Resources.excel
        Me.导出ExcelToolStripMenuItem.Name = "导出ExcelToolStripMenuItem"
        Me.导出ExcelToolStripMenuItem.Size = New System.Drawing.Size(298, 24)
        Me.导出ExcelToolStripMenuItem.Text = "将所有信息导出至Excel表格"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackgroundImage = Global.norrivan.My.Resources.Resources.tabpan1
        Me.Panel2.Controls.Add(Me.Button1关闭窗口)
        Me.Panel2.Controls.Add(Me.Label1库存)
        Me.Panel2.Location = New System.Drawing.Point(0, 479)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1045, 41)
        Me.Panel2.TabIndex = 1
        '
        'Button1关闭窗口
        '
        Me.Button1关闭窗口.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1关闭窗口.BackgroundImage = Global.norrivan.My.Resources.Resources.btn_background
        Me.Button1关闭窗口.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1关闭窗口.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1关闭窗口.Image = Global.norrivan.My.Resources.Resources.删除
        Me.Button1关闭窗口.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1关闭窗口.Location = New System.Drawing.Point(453, 6)
        Me.Button1关闭窗口.Name = "Button1关闭窗口"
        Me.Button1关闭窗口.Size = New System.Drawing.Size(135, 32)
        Me.Button1关闭窗口.TabIndex = 1
        Me.Button1关闭窗口.Text = "关闭窗口"
        Me.Button1关闭窗口.UseVisualStyleBackColor = True
        '
        'Label1库存
        '
        Me.Label1库存.AutoSize = True
        Me.Label1库存.BackColor = System.Drawing.Color.Transparent
        Me.Label1库存.Font = New System.Drawing.Font("微软雅黑", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1库存.ForeColor = System.Drawing.Color.Blue
        Me.Label1库存.Location = New System.Drawing.Point(7, 12)
        Me.Label1库存.Name = "Label1库存"
        Me.Label1库存.Size = New System.Drawing.Size(111, 19)
        Me.Label1库存.TabIndex = 0
        Me.Label1库存.Text = "库存数量："
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(0, 2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(0, 0)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1045, 477)
        Me.TabControl1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1037, 450)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "库存记录"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.DataGridView1盘点修正)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1037, 451)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "盘点修正"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'DataGridView1盘点修正
        '
        Me.DataGridView1盘点修正.AllowUserToAddRows = False
        Me.DataGridView1盘点修正.AllowUserToDeleteRows = False
        Me.DataGridView1盘点修正.AllowUserToResizeRows = False
        Me.DataGridView1盘点修正.BackgroundColor = System.Drawing.SystemColors.InactiveBorder
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1盘点修正.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridView1盘点修正.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1盘点修正.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGV_盘点_修正日期, Me.DGV_盘点_修正人, Me.DGV_盘点_修正前库存, Me.DGV_盘点_修正库存, Me.DGV_盘点_备注})
        Me.DataGridView1盘点修正.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1盘点修正.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1盘点修正.MultiSelect = False
        Me.DataGridView1盘点修正.Name = "DataGridView1盘点修正"
        Me.DataGridView1盘点修正.ReadOnly = True
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1盘点修正.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridView1盘点修正.RowHeadersVisible = False
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridView1盘点修正.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridView1盘点修正.RowTemplate.Height = 23
        Me.DataGridView1盘点修正.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1盘点修正.Size = New System.Drawing.Size(1031, 445)
        Me.DataGridView1盘点修正.TabIndex = 3
        '
        'DGV_盘点_修正日期
        '
        Me.DGV_盘点_修正日期.HeaderText = "修正时间"
        Me.DGV_盘点_修正日期.MinimumWidth = 200
        Me.DGV_盘点_修正日期.Name = "DGV_盘点_修正日期"
        Me.DGV_盘点_修正日期.ReadOnly = True
        Me.DGV_盘点_修正日期.Width = 200
        '
        'DGV_盘点_修正人
        '
        Me.DGV_盘点_修正人.HeaderText = "修正人"
        Me.DGV_盘点_修正人.MinimumWidth = 100
        Me.DGV_盘点_修正人.Name = "DGV_盘点_修正人"
        Me.DGV_盘点_修正人.ReadOnly = True
        '
        'DGV_盘点_修正前库存
        '
        Me.DGV_盘点_修正前库存.HeaderText = "修正前库存"
        Me.DGV_盘点_修正前库存.MinimumWidth = 150
        Me.DGV_盘点_修正前库存.Name = "DGV_盘点_修正前库存"
        Me.DGV_盘点_修正前库存.ReadOnly = True
        Me.DGV_盘点_修正前库存.Width = 150
        '
        'DGV_盘点_修正库存
        '
        Me.DGV_盘点_修正库存.HeaderText = "修正后库存"
        Me.DGV_盘点_修正库存.MinimumWidth = 150
        Me.DGV_盘点_修正库存.Name = "DGV_盘点_修正库存"
        Me.DGV_盘点_修正库存.ReadOnly = True
        Me.DGV_盘点_修正库存.Width = 150
        '
        'DGV_盘点_备注
        '
        Me.DGV_盘点_备注.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DGV_盘点_备注.HeaderText = "备注"
        Me.DGV_盘点_备注.MinimumWidth = 80
        Me.DGV_盘点_备注.Name = "DGV_盘点_备注"
        Me.DGV_盘点_备注.ReadOnly = True
        '
        '商品详细历史记录
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1045, 521)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "商品详细历史记录"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "商品详细历史记录"
        Me.Panel1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.DataGridView1盘点修正, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 属于订单ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 导出ExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1库存 As System.Windows.Forms.Label
    Friend WithEvents Button1关闭窗口 As System.Windows.Forms.Button
    Friend WithEvents Column1商品名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1规格 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1单位 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1出库 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1库存结余 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1单价 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1时间 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1fuid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1标识 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView1盘点修正 As System.Windows.Forms.DataGridView
    Friend WithEvents DGV_盘点_修正日期 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_盘点_修正人 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_盘点_修正前库存 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_盘点_修正库存 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DGV_盘点_备注 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
