<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 员工信息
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
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Panel1父 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Button1关闭窗口 = New System.Windows.Forms.Button
        Me.Button1添加新员工 = New System.Windows.Forms.Button
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.修改操作员ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.添加操作员ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.删除操作员ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Column1操作员ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1姓名 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1公司信息 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1员工 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1分类信息 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1供应商 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1商品中心 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1入库 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1出库 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1汇总 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1程序设置 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1利润分析 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel1父.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1父
        '
        Me.Panel1父.BackColor = System.Drawing.Color.Transparent
        Me.Panel1父.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1父.Controls.Add(Me.Panel1)
        Me.Panel1父.Controls.Add(Me.DataGridView1)
        Me.Panel1父.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1父.Location = New System.Drawing.Point(0, 0)
        Me.Panel1父.Name = "norrivanID95798"
        Me.Panel1父.Size = New System.Drawing.Size(1139, 568)
        Me.Panel1父.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackgroundImage = Global.norrivan.My.Resources.简用资源_图片.头部上背景
        Me.Panel1.Controls.Add(Me.Button1关闭窗口)
        Me.Panel1.Controls.Add(Me.Button1添加新员工)
        Me.Panel1.Location = New System.Drawing.Point(-1, 527)
        Me.Panel1.Name = "norrivanID2144"
        Me.Panel1.Size = New System.Drawing.Size(1141, 42)
        Me.Panel1.TabIndex = 3
        '
        'Button1关闭窗口
        '
        Me.Button1关闭窗口.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1关闭窗口.BackgroundImage = Global.norrivan.My.Resources.简用资源_图片.按钮
        Me.Button1关闭窗口.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1关闭窗口.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1关闭窗口.ForeColor = System.Drawing.Color.White
        Me.Button1关闭窗口.Image = Global.norrivan.My.Resources.简用资源_图片.删除
        Me.Button1关闭窗口.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1关闭窗口.Location = New System.Drawing.Point(572, 3)
        Me.Button1关闭窗口.Name = "norrivanID101878"
        Me.Button1关闭窗口.Size = New System.Drawing.Size(115, 35)
        Me.Button1关闭窗口.TabIndex = 3
        Me.Button1关闭窗口.Text = "关闭窗口：Esc"
        Me.Button1关闭窗口.UseVisualStyleBackColor = True
        '
        'Button1添加新员工
        '
        Me.Button1添加新员工.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Button1添加新员工.BackgroundImage = Global.norrivan.My.Resources.简用资源_图片.按钮
        Me.Button1添加新员工.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1添加新员工.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1添加新员工.ForeColor = System.Drawing.Color.White
        Me.Button1添加新员工.Image = Global.norrivan.My.Resources.简用资源_图片.添加
        Me.Button1添加新员工.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1添加新员工.Location = New System.Drawing.Point(454, 3)
        Me.Button1添加新员工.Name = "norrivanID131098"
        Me.Button1添加新员工.Size = New System.Drawing.Size(115, 35)
        Me.Button1添加新员工.TabIndex = 2
        Me.Button1添加新员工.Text = "添加员工：s"
        Me.Button1添加新员工.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1操作员ID, Me.Column1姓名, Me.Column1公司信息, Me.Column1员工, Me.Column1分类信息, Me.Column1供应商, Me.Column1商品中心, Me.Column1入库, Me.Column1出库, Me.Column1汇总, Me.Column1程序设置, Me.Column1利润分析})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1.Name = "norrivanID51790"
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(1133, 521)
        Me.DataGridView1.TabIndex = 1
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.修改操作员ToolStripMenuItem, Me.添加操作员ToolStripMenuItem, Me.ToolStripMenuItem1, Me.删除操作员ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "norrivanID54442"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(161, 76)
        '
        '修改操作员ToolStripMenuItem
        '
        Me.修改操作员ToolStripMenuItem.Image = Global.norrivan.My.Resources.简用资源_图片.修改
        Me.修改操作员ToolStripMenuItem.Name = "norrivanID131140"
        Me.修改操作员ToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.修改操作员ToolStripMenuItem.Text = "修改操作员信息"
        '
        '添加操作员ToolStripMenuItem
        '
        Me.添加操作员ToolStripMenuItem.Image = Global.norrivan.My.Resources.简用资源_图片.添加
        Me.添加操作员ToolStripMenuItem.Name = "norrivanID131206"
        Me.添加操作员ToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.添加操作员ToolStripMenuItem.Text = "添加操作员信息"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "norrivanID8022"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(157, 6)
        '
        '删除操作员ToolStripMenuItem
        '
        Me.删除操作员ToolStripMenuItem.Image = Global.norrivan.My.Resources.简用资源_图片.删除
        Me.删除操作员ToolStripMenuItem.Name = "norrivanID131268"
        Me.删除操作员ToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.删除操作员ToolStripMenuItem.Text = "删除操作员"
        '
        'Column1操作员ID
        '
        Me.Column1操作员ID.FillWeight = 30.0!
        Me.Column1操作员ID.Frozen = True
        Me.Column1操作员ID.HeaderText = "ID"
        Me.Column1操作员ID.MinimumWidth = 30
        Me.Column1操作员ID.Name = "norrivanID131330"
        Me.Column1操作员ID.ReadOnly = True
        Me.Column1操作员ID.Width = 30
        '
        'Column1姓名
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Column1姓名.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column1姓名.Frozen = True
        Me.Column1姓名.HeaderText = "姓名"
        Me.Column1姓名.Name = "norrivanID76470"
        Me.Column1姓名.ReadOnly = True
        '
        'Column1公司信息
        '
        Me.Column1公司信息.HeaderText = "公司信息"
        Me.Column1公司信息.Name = "norrivanID131358"
        Me.Column1公司信息.ReadOnly = True
        '
        'Column1员工
        '
        Me.Column1员工.HeaderText = "员工"
        Me.Column1员工.Name = "norrivanID131392"
        Me.Column1员工.ReadOnly = True
        '
        'Column1分类信息
        '
        Me.Column1分类信息.HeaderText = "分类信息"
        Me.Column1分类信息.Name = "norrivanID131414"
        Me.Column1分类信息.ReadOnly = True
        '
        'Column1供应商
        '
        Me.Column1供应商.HeaderText = "供应商"
        Me.Column1供应商.Name = "norrivanID131440"
        Me.Column1供应商.ReadOnly = True
        '
        'Column1商品中心
        '
        Me.Column1商品中心.HeaderText = "商品中心"
        Me.Column1商品中心.Name = "norrivanID131464"
        Me.Column1商品中心.ReadOnly = True
        '
        'Column1入库
        '
        Me.Column1入库.HeaderText = "入库"
        Me.Column1入库.Name = "norrivanID131490"
        Me.Column1入库.ReadOnly = True
        '
        'Column1出库
        '
        Me.Column1出库.HeaderText = "出库"
        Me.Column1出库.Name = "norrivanID131512"
        Me.Column1出库.ReadOnly = True
        '
        'Column1汇总
        '
        Me.Column1汇总.HeaderText = "汇总"
        Me.Column1汇总.Name = "norrivanID131542"
        Me.Column1汇总.ReadOnly = True
        '
        'Column1程序设置
        '
        Me.Column1程序设置.HeaderText = "程序设置"
        Me.Column1程序设置.Name = "norrivanID131564"
        Me.Column1程序设置.ReadOnly = True
        '
        'Column1利润分析
        '
        Me.Column1利润分析.HeaderText = "利润分析"
        Me.Column1利润分析.Name = "norrivanID131590"
        Me.Column1利润分析.ReadOnly = True
        Me.Column1利润分析.Width = 60
        '
        '员工信息
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1139, 568)
        Me.Controls.Add(Me.Panel1父)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "norrivanID131616"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "员工信息列表"
        Me.Panel1父.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1父 As System.Windows.Forms.Panel
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 添加操作员ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 修改操作员ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 删除操作员ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1添加新员工 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1关闭窗口 As System.Windows.Forms.Button
    Friend WithEvents Column1操作员ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1姓名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1公司信息 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1员工 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1分类信息 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1供应商 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1商品中心 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1出库 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1汇总 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1程序设置 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1利润分析 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
