<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 盘点详细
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
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(盘点详细))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.DataGridView1出入库详细 = New System.Windows.Forms.DataGridView
        Me.Column1入库_单据日期 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1入库_客户名称 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1入库_编号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1入库_标识 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1入库_数量 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1入库_库存结余 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1入库_总额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1入库_仓管员 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1入库_备注 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1入库_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1入库_父id = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Buttonu关闭 = New System.Windows.Forms.Button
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
        CType(Me.DataGridView1出入库详细, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DataGridView1盘点修正, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Buttonu关闭)
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1045, 521)
        Me.Panel1.TabIndex = 0
        '
        'DataGridView1出入库详细
        '
        Me.DataGridView1出入库详细.AllowUserToAddRows = False
        Me.DataGridView1出入库详细.AllowUserToDeleteRows = False
        Me.DataGridView1出入库详细.AllowUserToResizeRows = False
        Me.DataGridView1出入库详细.BackgroundColor = System.Drawing.SystemColors.InactiveBorder
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1出入库详细.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridView1出入库详细.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1出入库详细.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1入库_单据日期, Me.Column1入库_客户名称, Me.Column1入库_编号, Me.Column1入库_标识, Me.Column1入库_数量, Me.Column1入库_库存结余, Me.Column1入库_总额, Me.Column1入库_仓管员, Me.Column1入库_备注, Me.Column1入库_ID, Me.Column1入库_父id})
        Me.DataGridView1出入库详细.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1出入库详细.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1出入库详细.MultiSelect = False
        Me.DataGridView1出入库详细.Name = "DataGridView1出入库详细"
        Me.DataGridView1出入库详细.ReadOnly = True
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1出入库详细.RowHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridView1出入库详细.RowHeadersVisible = False
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridView1出入库详细.RowsDefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridView1出入库详细.RowTemplate.Height = 23
        Me.DataGridView1出入库详细.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1出入库详细.Size = New System.Drawing.Size(1031, 489)
        Me.DataGridView1出入库详细.TabIndex = 1
        '
        'Column1入库_单据日期
        '
        Me.Column1入库_单据日期.HeaderText = "入库_单据日期"
        Me.Column1入库_单据日期.MinimumWidth = 110
        Me.Column1入库_单据日期.Name = "Column1入库_单据日期"
        Me.Column1入库_单据日期.ReadOnly = True
        Me.Column1入库_单据日期.Width = 110
        '
        'Column1入库_客户名称
        '
        Me.Column1入库_客户名称.HeaderText = "入库_客户名称"
        Me.Column1入库_客户名称.MinimumWidth = 205
        Me.Column1入库_客户名称.Name = "Column1入库_客户名称"
        Me.Column1入库_客户名称.ReadOnly = True
        Me.Column1入库_客户名称.Width = 205
        '
        'Column1入库_编号
        '
        Me.Column1入库_编号.HeaderText = "入库_编号"
        Me.Column1入库_编号.Name = "Column1入库_编号"
        Me.Column1入库_编号.ReadOnly = True
        '
        'Column1入库_标识
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Column1入库_标识.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column1入库_标识.HeaderText = "标识"
        Me.Column1入库_标识.MinimumWidth = 50
        Me.Column1入库_标识.Name = "Column1入库_标识"
        Me.Column1入库_标识.ReadOnly = True
        Me.Column1入库_标识.Width = 50
        '
        'Column1入库_数量
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Column1入库_数量.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column1入库_数量.HeaderText = "入库_数量"
        Me.Column1入库_数量.MinimumWidth = 80
        Me.Column1入库_数量.Name = "Column1入库_数量"
        Me.Column1入库_数量.ReadOnly = True
        Me.Column1入库_数量.Width = 80
        '
        'Column1入库_库存结余
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Column1入库_库存结余.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column1入库_库存结余.HeaderText = "入库_库存结余"
        Me.Column1入库_库存结余.MinimumWidth = 80
        Me.Column1入库_库存结余.Name = "Column1入库_库存结余"
        Me.Column1入库_库存结余.ReadOnly = True
        Me.Column1入库_库存结余.Width = 80
        '
        'Column1入库_总额
        '
        Me.Column1入库_总额.HeaderText = "入库_总额"
        Me.Column1入库_总额.MinimumWidth = 80
        Me.Column1入库_总额.Name = "Column1入库_总额"
        Me.Column1入库_总额.ReadOnly = True
        Me.Column1入库_总额.Width = 80
        '
        'Column1入库_仓管员
        '
        Me.Column1入库_仓管员.HeaderText = "入库_仓管员"
        Me.Column1入库_仓管员.MinimumWidth = 80
        Me.Column1入库_仓管员.Name = "Column1入库_仓管员"
        Me.Column1入库_仓管员.ReadOnly = True
        Me.Column1入库_仓管员.Width = 80
        '
        'Column1入库_备注
        '
        Me.Column1入库_备注.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1入库_备注.HeaderText = "备注"
        Me.Column1入库_备注.MinimumWidth = 50
        Me.Column1入库_备注.Name = "Column1入库_备注"
        Me.Column1入库_备注.ReadOnly = True
        '
        'Column1入库_ID
        '
        Me.Column1入库_ID.HeaderText = "入库_ID"
        Me.Column1入库_ID.Name = "Column1入库_ID"
        Me.Column1入库_ID.ReadOnly = True
        Me.Column1入库_ID.Visible = False
        '
        'Column1入库_父id
        '
        Me.Column1入库_父id.HeaderText = "入库_父id"
        Me.Column1入库_父id.Name = "Column1入库_父id"
        Me.Column1入库_父id.ReadOnly = True
        Me.Column1入库_父id.Visible = False
        '
        'Buttonu关闭
        '
        Me.Buttonu关闭.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Buttonu关闭.BackgroundImage = Global.norrivan.My.Resources.Resources.回退
        Me.Buttonu关闭.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Buttonu关闭.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Buttonu关闭.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Buttonu关闭.ForeColor = System.Drawing.Color.White
        Me.Buttonu关闭.Image = Global.norrivan.My.Resources.Resources.删除
        Me.Buttonu关闭.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Buttonu关闭.Location = New System.Drawing.Point(967, 2)
        Me.Buttonu关闭.Name = "Buttonu关闭"
        Me.Buttonu关闭.Size = New System.Drawing.Size(75, 23)
        Me.Buttonu关闭.TabIndex = 42
        Me.Buttonu关闭.Text = "关闭"
        Me.Buttonu关闭.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1045, 521)
        Me.TabControl1.TabIndex = 43
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.DataGridView1出入库详细)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1037, 495)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "出入库详细"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.DataGridView1盘点修正)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1037, 495)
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
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1盘点修正.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridView1盘点修正.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1盘点修正.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DGV_盘点_修正日期, Me.DGV_盘点_修正人, Me.DGV_盘点_修正前库存, Me.DGV_盘点_修正库存, Me.DGV_盘点_备注})
        Me.DataGridView1盘点修正.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1盘点修正.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1盘点修正.MultiSelect = False
        Me.DataGridView1盘点修正.Name = "DataGridView1盘点修正"
        Me.DataGridView1盘点修正.ReadOnly = True
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1盘点修正.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridView1盘点修正.RowHeadersVisible = False
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridView1盘点修正.RowsDefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridView1盘点修正.RowTemplate.Height = 23
        Me.DataGridView1盘点修正.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1盘点修正.Size = New System.Drawing.Size(1031, 489)
        Me.DataGridView1盘点修正.TabIndex = 2
        '
        'DGV_盘点_修正日期
        '
        Me.DGV_盘点_修正日期.HeaderText = "最后修正日期"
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
        '盘点详细
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1045, 521)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "盘点详细"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "盘点详细"
        Me.Panel1.ResumeLayout(False)
        CType(Me.DataGridView1出入库详细, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.DataGridView1盘点修正, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DataGridView1出入库详细 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1入库_单据日期 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库_客户名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库_编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库_标识 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库_数量 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库_库存结余 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库_总额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库_仓管员 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库_备注 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库_父id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Buttonu关闭 As System.Windows.Forms.Button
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
