<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_合并订单_选择单号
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DataGridView1入库 = New System.Windows.Forms.DataGridView()
        Me.Column1入库_选择 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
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
        Me.Button1确定返回 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView1入库, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Button1确定返回)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1208, 608)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.DataGridView1入库)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1184, 555)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'DataGridView1入库
        '
        Me.DataGridView1入库.AllowUserToAddRows = False
        Me.DataGridView1入库.AllowUserToDeleteRows = False
        Me.DataGridView1入库.AllowUserToOrderColumns = True
        Me.DataGridView1入库.AllowUserToResizeRows = False
        Me.DataGridView1入库.BackgroundColor = System.Drawing.SystemColors.InactiveBorder
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1入库.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1入库.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1入库.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1入库_选择, Me.Column1入库_单据日期, Me.Column1入库_标识, Me.Column1入库_客户名称, Me.Column1入库_编号, Me.Column1入库_数量, Me.Column1入库_总额, Me.Column1入库_仓管员, Me.Column1入库_进出料人, Me.Column1入库_项目名称, Me.Column1入库_合同编号, Me.Column1入库_备注, Me.Column1入库_ID})
        Me.DataGridView1入库.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1入库.Location = New System.Drawing.Point(3, 17)
        Me.DataGridView1入库.Name = "DataGridView1入库"
        Me.DataGridView1入库.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1入库.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1入库.RowHeadersVisible = False
        Me.DataGridView1入库.RowTemplate.Height = 23
        Me.DataGridView1入库.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1入库.Size = New System.Drawing.Size(1178, 535)
        Me.DataGridView1入库.TabIndex = 1
        '
        'Column1入库_选择
        '
        Me.Column1入库_选择.Frozen = True
        Me.Column1入库_选择.HeaderText = "选择"
        Me.Column1入库_选择.MinimumWidth = 60
        Me.Column1入库_选择.Name = "Column1入库_选择"
        Me.Column1入库_选择.ReadOnly = True
        Me.Column1入库_选择.Width = 60
        '
        'Column1入库_单据日期
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.Format = "yyyy-MM-dd"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.Column1入库_单据日期.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column1入库_单据日期.Frozen = True
        Me.Column1入库_单据日期.HeaderText = "单据日期"
        Me.Column1入库_单据日期.MinimumWidth = 8
        Me.Column1入库_单据日期.Name = "Column1入库_单据日期"
        Me.Column1入库_单据日期.ReadOnly = True
        Me.Column1入库_单据日期.Width = 120
        '
        'Column1入库_标识
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1入库_标识.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column1入库_标识.Frozen = True
        Me.Column1入库_标识.HeaderText = "标识"
        Me.Column1入库_标识.Name = "Column1入库_标识"
        Me.Column1入库_标识.ReadOnly = True
        Me.Column1入库_标识.Width = 50
        '
        'Column1入库_客户名称
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.Column1入库_客户名称.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column1入库_客户名称.Frozen = True
        Me.Column1入库_客户名称.HeaderText = "客户名称"
        Me.Column1入库_客户名称.MinimumWidth = 2
        Me.Column1入库_客户名称.Name = "Column1入库_客户名称"
        Me.Column1入库_客户名称.ReadOnly = True
        Me.Column1入库_客户名称.Width = 205
        '
        'Column1入库_编号
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1入库_编号.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column1入库_编号.HeaderText = "编号"
        Me.Column1入库_编号.Name = "Column1入库_编号"
        Me.Column1入库_编号.ReadOnly = True
        '
        'Column1入库_数量
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1入库_数量.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column1入库_数量.HeaderText = "数量"
        Me.Column1入库_数量.MinimumWidth = 8
        Me.Column1入库_数量.Name = "Column1入库_数量"
        Me.Column1入库_数量.ReadOnly = True
        Me.Column1入库_数量.Width = 80
        '
        'Column1入库_总额
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle8.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.Format = "¥0.##"
        DataGridViewCellStyle8.NullValue = "0"
        Me.Column1入库_总额.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column1入库_总额.HeaderText = "总额"
        Me.Column1入库_总额.MinimumWidth = 8
        Me.Column1入库_总额.Name = "Column1入库_总额"
        Me.Column1入库_总额.ReadOnly = True
        Me.Column1入库_总额.Width = 80
        '
        'Column1入库_仓管员
        '
        Me.Column1入库_仓管员.HeaderText = "仓管员"
        Me.Column1入库_仓管员.MinimumWidth = 8
        Me.Column1入库_仓管员.Name = "Column1入库_仓管员"
        Me.Column1入库_仓管员.ReadOnly = True
        Me.Column1入库_仓管员.Width = 80
        '
        'Column1入库_进出料人
        '
        Me.Column1入库_进出料人.HeaderText = "经手人"
        Me.Column1入库_进出料人.MinimumWidth = 50
        Me.Column1入库_进出料人.Name = "Column1入库_进出料人"
        Me.Column1入库_进出料人.ReadOnly = True
        '
        'Column1入库_项目名称
        '
        Me.Column1入库_项目名称.HeaderText = "项目名称"
        Me.Column1入库_项目名称.Name = "Column1入库_项目名称"
        Me.Column1入库_项目名称.ReadOnly = True
        '
        'Column1入库_合同编号
        '
        Me.Column1入库_合同编号.HeaderText = "合同编号"
        Me.Column1入库_合同编号.Name = "Column1入库_合同编号"
        Me.Column1入库_合同编号.ReadOnly = True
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
        Me.Column1入库_ID.HeaderText = "单号"
        Me.Column1入库_ID.Name = "Column1入库_ID"
        Me.Column1入库_ID.ReadOnly = True
        Me.Column1入库_ID.Visible = False
        '
        'Button1确定返回
        '
        Me.Button1确定返回.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button1确定返回.BackgroundImage = Global.norrivan.My.Resources.Resources.BH
        Me.Button1确定返回.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1确定返回.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1确定返回.ForeColor = System.Drawing.Color.White
        Me.Button1确定返回.Location = New System.Drawing.Point(528, 561)
        Me.Button1确定返回.Name = "Button1确定返回"
        Me.Button1确定返回.Size = New System.Drawing.Size(153, 44)
        Me.Button1确定返回.TabIndex = 7
        Me.Button1确定返回.Text = "确定返回"
        Me.Button1确定返回.UseVisualStyleBackColor = True
        '
        'Form2_合并订单_选择单号
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.norrivan.My.Resources.Resources.背影3
        Me.ClientSize = New System.Drawing.Size(1208, 608)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Form2_合并订单_选择单号"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "选择单号"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DataGridView1入库, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1入库 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1入库_选择 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column1入库_单据日期 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库_标识 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库_客户名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库_编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库_数量 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库_总额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库_仓管员 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库_进出料人 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库_项目名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库_合同编号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库_备注 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1入库_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button1确定返回 As System.Windows.Forms.Button
End Class
