<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2_发票记录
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button1添加新记录 = New System.Windows.Forms.Button()
        Me.Button1开始搜索 = New System.Windows.Forms.Button()
        Me.DateTimePicker1订货日期结束 = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DateTimePicker1订货日期开始 = New System.Windows.Forms.DateTimePicker()
        Me.TextBox1搜索 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Column1供应商名称 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1订货日期 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1订货金额 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1是否开票 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1开票日期 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1开票金额 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1备注 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1修改 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column1删除 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column1发票记录id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComboBox1日期状态 = New System.Windows.Forms.ComboBox()
        Me.CheckBox1是否开票 = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1045, 521)
        Me.Panel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.CheckBox1是否开票)
        Me.Panel2.Controls.Add(Me.ComboBox1日期状态)
        Me.Panel2.Controls.Add(Me.Button1添加新记录)
        Me.Panel2.Controls.Add(Me.Button1开始搜索)
        Me.Panel2.Controls.Add(Me.DateTimePicker1订货日期结束)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.DateTimePicker1订货日期开始)
        Me.Panel2.Controls.Add(Me.TextBox1搜索)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Panel2.Location = New System.Drawing.Point(12, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1021, 31)
        Me.Panel2.TabIndex = 1
        '
        'Button1添加新记录
        '
        Me.Button1添加新记录.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1添加新记录.BackgroundImage = Global.norrivan.My.Resources.Resources.添加
        Me.Button1添加新记录.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1添加新记录.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1添加新记录.Location = New System.Drawing.Point(918, 3)
        Me.Button1添加新记录.Name = "Button1添加新记录"
        Me.Button1添加新记录.Size = New System.Drawing.Size(100, 23)
        Me.Button1添加新记录.TabIndex = 7
        Me.Button1添加新记录.Text = "添加新记录"
        Me.Button1添加新记录.UseVisualStyleBackColor = True
        '
        'Button1开始搜索
        '
        Me.Button1开始搜索.BackgroundImage = Global.norrivan.My.Resources.Resources.查询
        Me.Button1开始搜索.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1开始搜索.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1开始搜索.Location = New System.Drawing.Point(691, 2)
        Me.Button1开始搜索.Name = "Button1开始搜索"
        Me.Button1开始搜索.Size = New System.Drawing.Size(86, 23)
        Me.Button1开始搜索.TabIndex = 6
        Me.Button1开始搜索.Text = "开始搜索"
        Me.Button1开始搜索.UseVisualStyleBackColor = True
        '
        'DateTimePicker1订货日期结束
        '
        Me.DateTimePicker1订货日期结束.Checked = False
        Me.DateTimePicker1订货日期结束.Location = New System.Drawing.Point(479, 4)
        Me.DateTimePicker1订货日期结束.Name = "DateTimePicker1订货日期结束"
        Me.DateTimePicker1订货日期结束.ShowCheckBox = True
        Me.DateTimePicker1订货日期结束.Size = New System.Drawing.Size(115, 21)
        Me.DateTimePicker1订货日期结束.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(464, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(11, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "~"
        '
        'DateTimePicker1订货日期开始
        '
        Me.DateTimePicker1订货日期开始.Checked = False
        Me.DateTimePicker1订货日期开始.Location = New System.Drawing.Point(346, 4)
        Me.DateTimePicker1订货日期开始.Name = "DateTimePicker1订货日期开始"
        Me.DateTimePicker1订货日期开始.ShowCheckBox = True
        Me.DateTimePicker1订货日期开始.Size = New System.Drawing.Size(112, 21)
        Me.DateTimePicker1订货日期开始.TabIndex = 3
        '
        'TextBox1搜索
        '
        Me.TextBox1搜索.ForeColor = System.Drawing.Color.Gray
        Me.TextBox1搜索.Location = New System.Drawing.Point(53, 4)
        Me.TextBox1搜索.Name = "TextBox1搜索"
        Me.TextBox1搜索.Size = New System.Drawing.Size(183, 21)
        Me.TextBox1搜索.TabIndex = 1
        Me.TextBox1搜索.Text = "ES"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "搜索:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.DataGridView1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 35)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1021, 474)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "发票记录:"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.GradientInactiveCaption
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1供应商名称, Me.Column1订货日期, Me.Column1订货金额, Me.Column1是否开票, Me.Column1开票日期, Me.Column1开票金额, Me.Column1备注, Me.Column1修改, Me.Column1删除, Me.Column1发票记录id})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(3, 17)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(1015, 454)
        Me.DataGridView1.TabIndex = 0
        '
        'Column1供应商名称
        '
        Me.Column1供应商名称.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1供应商名称.HeaderText = "供应商名称"
        Me.Column1供应商名称.Name = "Column1供应商名称"
        Me.Column1供应商名称.ReadOnly = True
        '
        'Column1订货日期
        '
        Me.Column1订货日期.HeaderText = "订货日期"
        Me.Column1订货日期.Name = "Column1订货日期"
        Me.Column1订货日期.ReadOnly = True
        '
        'Column1订货金额
        '
        Me.Column1订货金额.HeaderText = "订货金额"
        Me.Column1订货金额.Name = "Column1订货金额"
        Me.Column1订货金额.ReadOnly = True
        '
        'Column1是否开票
        '
        Me.Column1是否开票.HeaderText = "是否开票"
        Me.Column1是否开票.Name = "Column1是否开票"
        Me.Column1是否开票.ReadOnly = True
        Me.Column1是否开票.Width = 70
        '
        'Column1开票日期
        '
        Me.Column1开票日期.HeaderText = "开票日期"
        Me.Column1开票日期.Name = "Column1开票日期"
        Me.Column1开票日期.ReadOnly = True
        '
        'Column1开票金额
        '
        Me.Column1开票金额.HeaderText = "开票金额"
        Me.Column1开票金额.Name = "Column1开票金额"
        Me.Column1开票金额.ReadOnly = True
        '
        'Column1备注
        '
        Me.Column1备注.HeaderText = "备注"
        Me.Column1备注.Name = "Column1备注"
        Me.Column1备注.ReadOnly = True
        '
        'Column1修改
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.NullValue = "修改"
        Me.Column1修改.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column1修改.HeaderText = "修改"
        Me.Column1修改.Name = "Column1修改"
        Me.Column1修改.ReadOnly = True
        Me.Column1修改.Width = 50
        '
        'Column1删除
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.NullValue = "删除"
        Me.Column1删除.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column1删除.HeaderText = "删除"
        Me.Column1删除.Name = "Column1删除"
        Me.Column1删除.ReadOnly = True
        Me.Column1删除.Width = 50
        '
        'Column1发票记录id
        '
        Me.Column1发票记录id.HeaderText = "发票记录id"
        Me.Column1发票记录id.Name = "Column1发票记录id"
        Me.Column1发票记录id.ReadOnly = True
        Me.Column1发票记录id.Visible = False
        '
        'ComboBox1日期状态
        '
        Me.ComboBox1日期状态.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1日期状态.FormattingEnabled = True
        Me.ComboBox1日期状态.Items.AddRange(New Object() {"订货日期", "开票日期"})
        Me.ComboBox1日期状态.Location = New System.Drawing.Point(266, 5)
        Me.ComboBox1日期状态.Name = "ComboBox1日期状态"
        Me.ComboBox1日期状态.Size = New System.Drawing.Size(74, 20)
        Me.ComboBox1日期状态.TabIndex = 1
        '
        'CheckBox1是否开票
        '
        Me.CheckBox1是否开票.AutoSize = True
        Me.CheckBox1是否开票.Location = New System.Drawing.Point(608, 8)
        Me.CheckBox1是否开票.Name = "CheckBox1是否开票"
        Me.CheckBox1是否开票.Size = New System.Drawing.Size(72, 16)
        Me.CheckBox1是否开票.TabIndex = 1
        Me.CheckBox1是否开票.Text = "是否开票"
        Me.CheckBox1是否开票.UseVisualStyleBackColor = True
        '
        'Form2_发票记录
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.norrivan.My.Resources.Resources.工具背景
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1045, 521)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Form2_发票记录"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "发票记录"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DateTimePicker1订货日期结束 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1订货日期开始 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox1搜索 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1开始搜索 As System.Windows.Forms.Button
    Friend WithEvents Button1添加新记录 As System.Windows.Forms.Button
    Friend WithEvents Column1供应商名称 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1订货日期 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1订货金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1是否开票 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1开票日期 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1开票金额 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1备注 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1修改 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column1删除 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column1发票记录id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ComboBox1日期状态 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1是否开票 As System.Windows.Forms.CheckBox
End Class
