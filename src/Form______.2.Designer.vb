<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_自定义费用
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Column1序号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1日期 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1状态 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1金额 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1备注 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1自定义费用ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Button1添加 = New System.Windows.Forms.Button
        Me.Button1开始搜索 = New System.Windows.Forms.Button
        Me.DateTimePicker结束日期 = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.DateTimePicker开始日期 = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox1备注 = New System.Windows.Forms.TextBox
        Me.ComboBox1状态 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.修改选中ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.删除选中ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.全部清空ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1208, 608)
        Me.Panel1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.Controls.Add(Me.DataGridView1)
        Me.Panel3.Location = New System.Drawing.Point(3, 52)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1202, 553)
        Me.Panel3.TabIndex = 1
        '
        'DataGridView1
        '
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.InactiveBorder
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1序号, Me.Column1日期, Me.Column1状态, Me.Column1金额, Me.Column1备注, Me.Column1自定义费用ID})
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(1202, 553)
        Me.DataGridView1.TabIndex = 0
        '
        'Column1序号
        '
        Me.Column1序号.HeaderText = "序号"
        Me.Column1序号.Name = "Column1序号"
        Me.Column1序号.ReadOnly = True
        Me.Column1序号.Width = 50
        '
        'Column1日期
        '
        Me.Column1日期.HeaderText = "日期"
        Me.Column1日期.Name = "Column1日期"
        Me.Column1日期.ReadOnly = True
        '
        'Column1状态
        '
        Me.Column1状态.HeaderText = "状态"
        Me.Column1状态.Name = "Column1状态"
        Me.Column1状态.ReadOnly = True
        '
        'Column1金额
        '
        Me.Column1金额.HeaderText = "金额"
        Me.Column1金额.Name = "Column1金额"
        Me.Column1金额.ReadOnly = True
        '
        'Column1备注
        '
        Me.Column1备注.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1备注.HeaderText = "备注"
        Me.Column1备注.Name = "Column1备注"
        Me.Column1备注.ReadOnly = True
        '
        'Column1自定义费用ID
        '
        Me.Column1自定义费用ID.HeaderText = "自定义费用ID"
        Me.Column1自定义费用ID.Name = "Column1自定义费用ID"
        Me.Column1自定义费用ID.ReadOnly = True
        Me.Column1自定义费用ID.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Button1添加)
        Me.Panel2.Controls.Add(Me.Button1开始搜索)
        Me.Panel2.Controls.Add(Me.DateTimePicker结束日期)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.DateTimePicker开始日期)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.TextBox1备注)
        Me.Panel2.Controls.Add(Me.ComboBox1状态)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1202, 43)
        Me.Panel2.TabIndex = 0
        '
        'Button1添加
        '
        Me.Button1添加.BackgroundImage = Global.norrivan.My.Resources.Resources.手掌2
        Me.Button1添加.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1添加.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1添加.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1添加.Image = Global.norrivan.My.Resources.Resources.上传
        Me.Button1添加.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1添加.Location = New System.Drawing.Point(873, 7)
        Me.Button1添加.Name = "Button1添加"
        Me.Button1添加.Size = New System.Drawing.Size(101, 27)
        Me.Button1添加.TabIndex = 8
        Me.Button1添加.Text = "添加费用"
        Me.Button1添加.UseVisualStyleBackColor = True
        '
        'Button1开始搜索
        '
        Me.Button1开始搜索.BackgroundImage = Global.norrivan.My.Resources.Resources.手掌1
        Me.Button1开始搜索.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1开始搜索.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1开始搜索.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button1开始搜索.Image = Global.norrivan.My.Resources.Resources.显示或隐藏批注
        Me.Button1开始搜索.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1开始搜索.Location = New System.Drawing.Point(734, 7)
        Me.Button1开始搜索.Name = "Button1开始搜索"
        Me.Button1开始搜索.Size = New System.Drawing.Size(101, 27)
        Me.Button1开始搜索.TabIndex = 7
        Me.Button1开始搜索.Text = "开始搜索"
        Me.Button1开始搜索.UseVisualStyleBackColor = True
        '
        'DateTimePicker结束日期
        '
        Me.DateTimePicker结束日期.Checked = False
        Me.DateTimePicker结束日期.Location = New System.Drawing.Point(565, 10)
        Me.DateTimePicker结束日期.Name = "DateTimePicker结束日期"
        Me.DateTimePicker结束日期.ShowCheckBox = True
        Me.DateTimePicker结束日期.Size = New System.Drawing.Size(149, 21)
        Me.DateTimePicker结束日期.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.Location = New System.Drawing.Point(545, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(19, 19)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "～"
        '
        'DateTimePicker开始日期
        '
        Me.DateTimePicker开始日期.Checked = False
        Me.DateTimePicker开始日期.Location = New System.Drawing.Point(394, 10)
        Me.DateTimePicker开始日期.Name = "DateTimePicker开始日期"
        Me.DateTimePicker开始日期.ShowCheckBox = True
        Me.DateTimePicker开始日期.Size = New System.Drawing.Size(149, 21)
        Me.DateTimePicker开始日期.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(356, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "日期:"
        '
        'TextBox1备注
        '
        Me.TextBox1备注.Location = New System.Drawing.Point(73, 10)
        Me.TextBox1备注.Name = "TextBox1备注"
        Me.TextBox1备注.Size = New System.Drawing.Size(193, 21)
        Me.TextBox1备注.TabIndex = 2
        '
        'ComboBox1状态
        '
        Me.ComboBox1状态.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1状态.FormattingEnabled = True
        Me.ComboBox1状态.Items.AddRange(New Object() {"全部", "已付", "没付"})
        Me.ComboBox1状态.Location = New System.Drawing.Point(272, 10)
        Me.ComboBox1状态.Name = "ComboBox1状态"
        Me.ComboBox1状态.Size = New System.Drawing.Size(72, 20)
        Me.ComboBox1状态.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "备注搜索:"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.修改选中ToolStripMenuItem, Me.ToolStripMenuItem1, Me.删除选中ToolStripMenuItem, Me.ToolStripMenuItem2, Me.全部清空ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(153, 104)
        '
        '修改选中ToolStripMenuItem
        '
        Me.修改选中ToolStripMenuItem.Name = "修改选中ToolStripMenuItem"
        Me.修改选中ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.修改选中ToolStripMenuItem.Text = "修改选中"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(121, 6)
        '
        '删除选中ToolStripMenuItem
        '
        Me.删除选中ToolStripMenuItem.Name = "删除选中ToolStripMenuItem"
        Me.删除选中ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.删除选中ToolStripMenuItem.Text = "删除选中"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(121, 6)
        '
        '全部清空ToolStripMenuItem
        '
        Me.全部清空ToolStripMenuItem.Name = "全部清空ToolStripMenuItem"
        Me.全部清空ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.全部清空ToolStripMenuItem.Text = "全部清空"
        '
        'Form_自定义费用
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.norrivan.My.Resources.Resources.纤维材质
        Me.ClientSize = New System.Drawing.Size(1208, 608)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Form_自定义费用"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "自定义费用"
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox1状态 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1添加 As System.Windows.Forms.Button
    Friend WithEvents Button1开始搜索 As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker结束日期 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker开始日期 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1备注 As System.Windows.Forms.TextBox
    Friend WithEvents Column1序号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1日期 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1状态 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1备注 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1自定义费用ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 修改选中ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 删除选中ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 全部清空ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
